Partial Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é requerido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent800x600()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Especiais))
        Me.ColunaImagemObs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnObservacaoDigitada = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnDesceAdicional = New DevExpress.XtraEditors.SimpleButton
        Me.btnSobeAdicional = New DevExpress.XtraEditors.SimpleButton
        Me.btnDesceCompo = New DevExpress.XtraEditors.SimpleButton
        Me.btnSobeCompo = New DevExpress.XtraEditors.SimpleButton
        Me.gcAdicional = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.ColunaMais = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMais = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColunaMenos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMenos = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColunaCodigoAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPrecoAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaUmAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNaoVenderAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaObservação = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcEspecial = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaMarcado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCodigoEspecial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEspecial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidadeEspecial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.txtExibe = New System.Windows.Forms.Label
        Me.pnlAdicional = New System.Windows.Forms.Panel
        Me.pnlComposicoes = New System.Windows.Forms.Panel
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem
        Me.lblNomeProduto = New DevExpress.XtraBars.BarStaticItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEspecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColunaImagemObs
        '
        Me.ColunaImagemObs.AppearanceCell.Font = New System.Drawing.Font("Wingdings 2", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ColunaImagemObs.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaImagemObs.AppearanceCell.Options.UseFont = True
        Me.ColunaImagemObs.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaImagemObs.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaImagemObs.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaImagemObs.Caption = " "
        Me.ColunaImagemObs.FieldName = "ImagemObs"
        Me.ColunaImagemObs.Name = "ColunaImagemObs"
        Me.ColunaImagemObs.OptionsColumn.AllowEdit = False
        Me.ColunaImagemObs.OptionsColumn.AllowFocus = False
        Me.ColunaImagemObs.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaImagemObs.OptionsColumn.AllowMove = False
        Me.ColunaImagemObs.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaImagemObs.OptionsColumn.ReadOnly = True
        Me.ColunaImagemObs.OptionsFilter.AllowAutoFilter = False
        Me.ColunaImagemObs.OptionsFilter.AllowFilter = False
        Me.ColunaImagemObs.Visible = True
        Me.ColunaImagemObs.VisibleIndex = 1
        Me.ColunaImagemObs.Width = 35
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "pedcliente.png")
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.btnObservacaoDigitada)
        Me.PanelControl1.Controls.Add(Me.btnOK_Touch)
        Me.PanelControl1.Controls.Add(Me.btnDesceAdicional)
        Me.PanelControl1.Controls.Add(Me.btnSobeAdicional)
        Me.PanelControl1.Controls.Add(Me.btnDesceCompo)
        Me.PanelControl1.Controls.Add(Me.btnSobeCompo)
        Me.PanelControl1.Controls.Add(Me.gcAdicional)
        Me.PanelControl1.Controls.Add(Me.gcEspecial)
        Me.PanelControl1.Controls.Add(Me.txtExibe)
        Me.PanelControl1.Controls.Add(Me.pnlAdicional)
        Me.PanelControl1.Controls.Add(Me.pnlComposicoes)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(776, 503)
        Me.PanelControl1.TabIndex = 0
        '
        'btnObservacaoDigitada
        '
        Me.btnObservacaoDigitada.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacaoDigitada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnObservacaoDigitada.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnObservacaoDigitada.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacaoDigitada.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnObservacaoDigitada.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnObservacaoDigitada.Appearance.Options.UseBackColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseBorderColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseFont = True
        Me.btnObservacaoDigitada.Appearance.Options.UseForeColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseTextOptions = True
        Me.btnObservacaoDigitada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacaoDigitada.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacaoDigitada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacaoDigitada.Image = My.Resources.Resources.obsdigitada
        Me.btnObservacaoDigitada.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacaoDigitada.Location = New System.Drawing.Point(710, 200)
        Me.btnObservacaoDigitada.Name = "btnObservacaoDigitada"
        Me.btnObservacaoDigitada.Size = New System.Drawing.Size(56, 64)
        Me.btnObservacaoDigitada.TabIndex = 585
        '
        'btnOK_Touch
        '
        Me.btnOK_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOK_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOK_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOK_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK_Touch.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnOK_Touch.Appearance.Options.UseBackColor = True
        Me.btnOK_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOK_Touch.Appearance.Options.UseFont = True
        Me.btnOK_Touch.Appearance.Options.UseForeColor = True
        Me.btnOK_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOK_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOK_Touch.Location = New System.Drawing.Point(710, 430)
        Me.btnOK_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnOK_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOK_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOK_Touch.Name = "btnOK_Touch"
        Me.btnOK_Touch.Size = New System.Drawing.Size(56, 64)
        Me.btnOK_Touch.TabIndex = 478
        Me.btnOK_Touch.Text = "OK"
        '
        'btnDesceAdicional
        '
        Me.btnDesceAdicional.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDesceAdicional.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnDesceAdicional.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDesceAdicional.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDesceAdicional.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDesceAdicional.Appearance.Options.UseBackColor = True
        Me.btnDesceAdicional.Appearance.Options.UseBorderColor = True
        Me.btnDesceAdicional.Appearance.Options.UseFont = True
        Me.btnDesceAdicional.Appearance.Options.UseForeColor = True
        Me.btnDesceAdicional.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDesceAdicional.Image = CType(resources.GetObject("btnDesceAdicional.Image"), System.Drawing.Image)
        Me.btnDesceAdicional.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDesceAdicional.Location = New System.Drawing.Point(710, 88)
        Me.btnDesceAdicional.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDesceAdicional.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDesceAdicional.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDesceAdicional.Name = "btnDesceAdicional"
        Me.btnDesceAdicional.Size = New System.Drawing.Size(56, 64)
        Me.btnDesceAdicional.TabIndex = 477
        '
        'btnSobeAdicional
        '
        Me.btnSobeAdicional.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSobeAdicional.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnSobeAdicional.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSobeAdicional.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSobeAdicional.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSobeAdicional.Appearance.Options.UseBackColor = True
        Me.btnSobeAdicional.Appearance.Options.UseBorderColor = True
        Me.btnSobeAdicional.Appearance.Options.UseFont = True
        Me.btnSobeAdicional.Appearance.Options.UseForeColor = True
        Me.btnSobeAdicional.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSobeAdicional.Image = CType(resources.GetObject("btnSobeAdicional.Image"), System.Drawing.Image)
        Me.btnSobeAdicional.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSobeAdicional.Location = New System.Drawing.Point(710, 8)
        Me.btnSobeAdicional.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnSobeAdicional.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSobeAdicional.LookAndFeel.UseWindowsXPTheme = True
        Me.btnSobeAdicional.Name = "btnSobeAdicional"
        Me.btnSobeAdicional.Size = New System.Drawing.Size(56, 64)
        Me.btnSobeAdicional.TabIndex = 476
        '
        'btnDesceCompo
        '
        Me.btnDesceCompo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDesceCompo.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnDesceCompo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDesceCompo.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDesceCompo.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDesceCompo.Appearance.Options.UseBackColor = True
        Me.btnDesceCompo.Appearance.Options.UseBorderColor = True
        Me.btnDesceCompo.Appearance.Options.UseFont = True
        Me.btnDesceCompo.Appearance.Options.UseForeColor = True
        Me.btnDesceCompo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDesceCompo.Image = CType(resources.GetObject("btnDesceCompo.Image"), System.Drawing.Image)
        Me.btnDesceCompo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDesceCompo.Location = New System.Drawing.Point(330, 88)
        Me.btnDesceCompo.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDesceCompo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDesceCompo.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDesceCompo.Name = "btnDesceCompo"
        Me.btnDesceCompo.Size = New System.Drawing.Size(56, 64)
        Me.btnDesceCompo.TabIndex = 475
        '
        'btnSobeCompo
        '
        Me.btnSobeCompo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSobeCompo.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnSobeCompo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSobeCompo.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSobeCompo.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSobeCompo.Appearance.Options.UseBackColor = True
        Me.btnSobeCompo.Appearance.Options.UseBorderColor = True
        Me.btnSobeCompo.Appearance.Options.UseFont = True
        Me.btnSobeCompo.Appearance.Options.UseForeColor = True
        Me.btnSobeCompo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSobeCompo.Image = CType(resources.GetObject("btnSobeCompo.Image"), System.Drawing.Image)
        Me.btnSobeCompo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSobeCompo.Location = New System.Drawing.Point(330, 8)
        Me.btnSobeCompo.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnSobeCompo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSobeCompo.LookAndFeel.UseWindowsXPTheme = True
        Me.btnSobeCompo.Name = "btnSobeCompo"
        Me.btnSobeCompo.Size = New System.Drawing.Size(56, 64)
        Me.btnSobeCompo.TabIndex = 474
        '
        'gcAdicional
        '
        Me.gcAdicional.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcAdicional.Cursor = System.Windows.Forms.Cursors.Default
        '
        'gcAdicional.EmbeddedNavigator
        '
        Me.gcAdicional.EmbeddedNavigator.Name = ""
        Me.gcAdicional.Location = New System.Drawing.Point(392, 8)
        Me.gcAdicional.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcAdicional.MainView = Me.GridView1
        Me.gcAdicional.Name = "gcAdicional"
        Me.gcAdicional.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMais, Me.RepositoryItemMenos, Me.RepositoryItemMemoEdit1})
        Me.gcAdicional.Size = New System.Drawing.Size(312, 425)
        Me.gcAdicional.TabIndex = 3
        Me.gcAdicional.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaQuantidade, Me.ColunaImagemObs, Me.ColunaAdicional, Me.ColunaMais, Me.ColunaMenos, Me.ColunaCodigoAdicional, Me.ColunaPrecoAdicional, Me.ColunaUmAdicional, Me.ColunaNaoVenderAdicional, Me.ColunaObservação, Me.ColunaSubgrupo})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.gcAdicional
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaQuantidade, "{0:n2}")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidade.AppearanceCell.Options.UseImage = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.AllowMove = False
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 0
        Me.ColunaQuantidade.Width = 59
        '
        'ColunaAdicional
        '
        Me.ColunaAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAdicional.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaAdicional.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaAdicional.Caption = "Adicionais"
        Me.ColunaAdicional.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.ColunaAdicional.FieldName = "Nome Produto"
        Me.ColunaAdicional.Name = "ColunaAdicional"
        Me.ColunaAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaAdicional.OptionsColumn.AllowMove = False
        Me.ColunaAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAdicional.OptionsFilter.AllowFilter = False
        Me.ColunaAdicional.Visible = True
        Me.ColunaAdicional.VisibleIndex = 1
        Me.ColunaAdicional.Width = 243
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'ColunaMais
        '
        Me.ColunaMais.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMais.AppearanceCell.Options.UseFont = True
        Me.ColunaMais.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMais.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceHeader.Options.UseFont = True
        Me.ColunaMais.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.ColumnEdit = Me.RepositoryItemMais
        Me.ColunaMais.FieldName = "Mais"
        Me.ColunaMais.Name = "ColunaMais"
        Me.ColunaMais.OptionsColumn.AllowEdit = False
        Me.ColunaMais.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.AllowMove = False
        Me.ColunaMais.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.ReadOnly = True
        Me.ColunaMais.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMais.OptionsFilter.AllowFilter = False
        Me.ColunaMais.Visible = True
        Me.ColunaMais.VisibleIndex = 2
        Me.ColunaMais.Width = 59
        '
        'RepositoryItemMais
        '
        Me.RepositoryItemMais.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.Appearance.Options.UseFont = True
        Me.RepositoryItemMais.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceFocused.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMais.AutoHeight = False
        Me.RepositoryItemMais.Name = "RepositoryItemMais"
        '
        'ColunaMenos
        '
        Me.ColunaMenos.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.ColunaMenos.AppearanceCell.Options.UseFont = True
        Me.ColunaMenos.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMenos.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceHeader.Options.UseFont = True
        Me.ColunaMenos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.ColumnEdit = Me.RepositoryItemMenos
        Me.ColunaMenos.FieldName = "Menos"
        Me.ColunaMenos.Name = "ColunaMenos"
        Me.ColunaMenos.OptionsColumn.AllowEdit = False
        Me.ColunaMenos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.AllowMove = False
        Me.ColunaMenos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.ReadOnly = True
        Me.ColunaMenos.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMenos.OptionsFilter.AllowFilter = False
        Me.ColunaMenos.Visible = True
        Me.ColunaMenos.VisibleIndex = 3
        Me.ColunaMenos.Width = 53
        '
        'RepositoryItemMenos
        '
        Me.RepositoryItemMenos.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.Appearance.Options.UseFont = True
        Me.RepositoryItemMenos.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceDisabled.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceFocused.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceFocused.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMenos.AutoHeight = False
        Me.RepositoryItemMenos.Name = "RepositoryItemMenos"
        '
        'ColunaCodigoAdicional
        '
        Me.ColunaCodigoAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigoAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigoAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigoAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoAdicional.Caption = "Código Adicional"
        Me.ColunaCodigoAdicional.FieldName = "Código Adicional"
        Me.ColunaCodigoAdicional.Name = "ColunaCodigoAdicional"
        Me.ColunaCodigoAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigoAdicional.OptionsColumn.AllowMove = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigoAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoAdicional.OptionsFilter.AllowFilter = False
        '
        'ColunaPrecoAdicional
        '
        Me.ColunaPrecoAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPrecoAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPrecoAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPrecoAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPrecoAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaPrecoAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPrecoAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPrecoAdicional.Caption = "Preço"
        Me.ColunaPrecoAdicional.DisplayFormat.FormatString = "n2"
        Me.ColunaPrecoAdicional.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaPrecoAdicional.FieldName = "Preço Venda"
        Me.ColunaPrecoAdicional.Name = "ColunaPrecoAdicional"
        Me.ColunaPrecoAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaPrecoAdicional.OptionsColumn.AllowMove = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaPrecoAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaPrecoAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaPrecoAdicional.OptionsFilter.AllowFilter = False
        '
        'ColunaUmAdicional
        '
        Me.ColunaUmAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaUmAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaUmAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaUmAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaUmAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaUmAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaUmAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmAdicional.Caption = "Um Adicional"
        Me.ColunaUmAdicional.FieldName = "Um Adicional"
        Me.ColunaUmAdicional.Name = "ColunaUmAdicional"
        Me.ColunaUmAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaUmAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaUmAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmAdicional.OptionsColumn.AllowMove = False
        Me.ColunaUmAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmAdicional.OptionsColumn.ReadOnly = True
        '
        'ColunaNaoVenderAdicional
        '
        Me.ColunaNaoVenderAdicional.Caption = "GridColumn1"
        Me.ColunaNaoVenderAdicional.FieldName = "Nao Vender Adicional"
        Me.ColunaNaoVenderAdicional.Name = "ColunaNaoVenderAdicional"
        Me.ColunaNaoVenderAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaNaoVenderAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaNaoVenderAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNaoVenderAdicional.OptionsColumn.AllowMove = False
        Me.ColunaNaoVenderAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNaoVenderAdicional.OptionsColumn.ReadOnly = True
        '
        'ColunaObservação
        '
        Me.ColunaObservação.Caption = "Observação"
        Me.ColunaObservação.FieldName = "Observação"
        Me.ColunaObservação.Name = "ColunaObservação"
        Me.ColunaObservação.OptionsColumn.AllowEdit = False
        Me.ColunaObservação.OptionsColumn.AllowFocus = False
        Me.ColunaObservação.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaObservação.OptionsColumn.AllowMove = False
        Me.ColunaObservação.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaObservação.OptionsColumn.ReadOnly = True
        '
        'ColunaSubgrupo
        '
        Me.ColunaSubgrupo.Caption = "Subgrupo"
        Me.ColunaSubgrupo.FieldName = "Subgrupo"
        Me.ColunaSubgrupo.Name = "ColunaSubgrupo"
        Me.ColunaSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColunaSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColunaSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaSubgrupo.OptionsColumn.AllowMove = False
        Me.ColunaSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaSubgrupo.OptionsColumn.ReadOnly = True
        '
        'gcEspecial
        '
        Me.gcEspecial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcEspecial.Location = New System.Drawing.Point(8, 8)
        Me.gcEspecial.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcEspecial.MainView = Me.GridView2
        Me.gcEspecial.Name = "gcEspecial"
        Me.gcEspecial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheck})
        Me.gcEspecial.Size = New System.Drawing.Size(312, 425)
        Me.gcEspecial.TabIndex = 0
        Me.gcEspecial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaMarcado, Me.ColunaCodigoEspecial, Me.ColunaEspecial, Me.ColunaQuantidadeEspecial})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.gcEspecial
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaMarcado, "{0:n2}")})
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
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
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        '
        'ColunaMarcado
        '
        Me.ColunaMarcado.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMarcado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarcado.AppearanceCell.Options.UseFont = True
        Me.ColunaMarcado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMarcado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMarcado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMarcado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMarcado.AppearanceHeader.Options.UseFont = True
        Me.ColunaMarcado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMarcado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMarcado.FieldName = "Marcado"
        Me.ColunaMarcado.Name = "ColunaMarcado"
        Me.ColunaMarcado.OptionsColumn.AllowEdit = False
        Me.ColunaMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMarcado.OptionsColumn.AllowMove = False
        Me.ColunaMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMarcado.OptionsColumn.ReadOnly = True
        Me.ColunaMarcado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMarcado.OptionsFilter.AllowFilter = False
        Me.ColunaMarcado.Visible = True
        Me.ColunaMarcado.VisibleIndex = 0
        Me.ColunaMarcado.Width = 58
        '
        'ColunaCodigoEspecial
        '
        Me.ColunaCodigoEspecial.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigoEspecial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoEspecial.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigoEspecial.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigoEspecial.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoEspecial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoEspecial.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigoEspecial.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigoEspecial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoEspecial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoEspecial.Caption = "Código Especial"
        Me.ColunaCodigoEspecial.FieldName = "Código Produto"
        Me.ColunaCodigoEspecial.Name = "ColunaCodigoEspecial"
        Me.ColunaCodigoEspecial.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoEspecial.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoEspecial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigoEspecial.OptionsColumn.AllowMove = False
        Me.ColunaCodigoEspecial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigoEspecial.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoEspecial.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoEspecial.OptionsFilter.AllowFilter = False
        '
        'ColunaEspecial
        '
        Me.ColunaEspecial.AppearanceCell.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaEspecial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEspecial.AppearanceCell.Options.UseFont = True
        Me.ColunaEspecial.AppearanceCell.Options.UseForeColor = True
        Me.ColunaEspecial.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEspecial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaEspecial.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaEspecial.AppearanceHeader.Options.UseFont = True
        Me.ColunaEspecial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEspecial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEspecial.Caption = "Composições"
        Me.ColunaEspecial.FieldName = "Nome Produto"
        Me.ColunaEspecial.Name = "ColunaEspecial"
        Me.ColunaEspecial.OptionsColumn.AllowEdit = False
        Me.ColunaEspecial.OptionsColumn.AllowFocus = False
        Me.ColunaEspecial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaEspecial.OptionsColumn.AllowMove = False
        Me.ColunaEspecial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaEspecial.OptionsColumn.ReadOnly = True
        Me.ColunaEspecial.OptionsFilter.AllowAutoFilter = False
        Me.ColunaEspecial.OptionsFilter.AllowFilter = False
        Me.ColunaEspecial.Visible = True
        Me.ColunaEspecial.VisibleIndex = 1
        Me.ColunaEspecial.Width = 356
        '
        'ColunaQuantidadeEspecial
        '
        Me.ColunaQuantidadeEspecial.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeEspecial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidadeEspecial.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidadeEspecial.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidadeEspecial.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidadeEspecial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeEspecial.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeEspecial.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidadeEspecial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidadeEspecial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeEspecial.Caption = "Qauntidade"
        Me.ColunaQuantidadeEspecial.FieldName = "Quantidade"
        Me.ColunaQuantidadeEspecial.Name = "ColunaQuantidadeEspecial"
        Me.ColunaQuantidadeEspecial.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidadeEspecial.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidadeEspecial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeEspecial.OptionsColumn.AllowMove = False
        Me.ColunaQuantidadeEspecial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeEspecial.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidadeEspecial.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidadeEspecial.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemCheck
        '
        Me.RepositoryItemCheck.AutoHeight = False
        Me.RepositoryItemCheck.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style2
        Me.RepositoryItemCheck.Name = "RepositoryItemCheck"
        '
        'txtExibe
        '
        Me.txtExibe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExibe.BackColor = System.Drawing.Color.White
        Me.txtExibe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExibe.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExibe.ForeColor = System.Drawing.Color.Navy
        Me.txtExibe.Location = New System.Drawing.Point(8, 444)
        Me.txtExibe.Name = "txtExibe"
        Me.txtExibe.Size = New System.Drawing.Size(696, 47)
        Me.txtExibe.TabIndex = 10
        Me.txtExibe.Text = "S/ PRESUNTO, C/ (1) OVO"
        Me.txtExibe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAdicional
        '
        Me.pnlAdicional.BackColor = System.Drawing.Color.Navy
        Me.pnlAdicional.Location = New System.Drawing.Point(390, 6)
        Me.pnlAdicional.Name = "pnlAdicional"
        Me.pnlAdicional.Size = New System.Drawing.Size(316, 429)
        Me.pnlAdicional.TabIndex = 12
        Me.pnlAdicional.Visible = False
        '
        'pnlComposicoes
        '
        Me.pnlComposicoes.BackColor = System.Drawing.Color.Navy
        Me.pnlComposicoes.Location = New System.Drawing.Point(6, 6)
        Me.pnlComposicoes.Name = "pnlComposicoes"
        Me.pnlComposicoes.Size = New System.Drawing.Size(316, 429)
        Me.pnlComposicoes.TabIndex = 11
        Me.pnlComposicoes.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.BarStaticItem1, Me.lblNomeProduto})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 28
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.lblNomeProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "                                                                                                                 " & _
            " "
        Me.BarStaticItem1.Id = 26
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNomeProduto.Caption = "NOME PRODUTO"
        Me.lblNomeProduto.Id = 27
        Me.lblNomeProduto.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomeProduto.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeProduto.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNomeProduto.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.TextAlignment = System.Drawing.StringAlignment.Near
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1002, 41)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 615)
        Me.BarDockControl2.Size = New System.Drawing.Size(1002, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 41)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 574)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1002, 41)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 574)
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 598)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1002, 17)
        Me.lblRodape.TabIndex = 482
        Me.lblRodape.Text = "F2 - Confirmar   |   [Space] - Marcar   |   [+] - Aumenta  Qtd.   |   [-] - Di" & _
            "minui Qtd.   |   Navegar com as setas"
        '
        'FRM_Vendas_Especiais
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Especiais"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Especiais"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEspecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
