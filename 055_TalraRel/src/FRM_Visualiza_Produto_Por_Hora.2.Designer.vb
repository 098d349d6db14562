Partial Class FRM_Visualiza_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Visualiza_Produto_Por_Hora))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.chkValorQuantidade = New Stimulsoft.Controls.StiCheckBox
        Me.chkCaixa = New Stimulsoft.Controls.StiCheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col00 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col01 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col02 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col03 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col04 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col05 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col06 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col07 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col08 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col09 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTotalDia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.cbTodos = New Stimulsoft.Controls.StiComboBox
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 608)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(936, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(936, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.chkValorQuantidade)
        Me.PanelControl1.Controls.Add(Me.chkCaixa)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(916, 536)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'chkValorQuantidade
        '
        Me.chkValorQuantidade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkValorQuantidade.Checked = True
        Me.chkValorQuantidade.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkValorQuantidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkValorQuantidade.ForeColor = System.Drawing.Color.Navy
        Me.chkValorQuantidade.Image = Nothing
        Me.chkValorQuantidade.Location = New System.Drawing.Point(584, 512)
        Me.chkValorQuantidade.Name = "chkValorQuantidade"
        Me.chkValorQuantidade.Size = New System.Drawing.Size(200, 16)
        Me.chkValorQuantidade.TabIndex = 447
        Me.chkValorQuantidade.Text = "Quantidade (Desmarcado por Valor)"
        '
        'chkCaixa
        '
        Me.chkCaixa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkCaixa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa.Image = Nothing
        Me.chkCaixa.Location = New System.Drawing.Point(792, 512)
        Me.chkCaixa.Name = "chkCaixa"
        Me.chkCaixa.Size = New System.Drawing.Size(120, 16)
        Me.chkCaixa.TabIndex = 446
        Me.chkCaixa.Text = " Separar por Caixa"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(64, 208)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(9, 10)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(898, 494)
        Me.GridControl1.TabIndex = 50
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCaixa, Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.Col00, Me.Col01, Me.Col02, Me.Col03, Me.Col04, Me.Col05, Me.Col06, Me.Col07, Me.Col08, Me.Col09, Me.Col10, Me.Col11, Me.Col12, Me.Col13, Me.Col14, Me.Col15, Me.Col16, Me.Col17, Me.Col18, Me.Col19, Me.Col20, Me.Col21, Me.Col22, Me.Col23, Me.ColTotalDia})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupPanelText = "Arraste a Coluna aqui para Agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.PrintVertLines = False
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCaixa
        '
        Me.ColCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCaixa.AppearanceHeader.Options.UseForeColor = True
        Me.ColCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.Caption = "Caixa"
        Me.ColCaixa.FieldName = "Caixa"
        Me.ColCaixa.Name = "ColCaixa"
        Me.ColCaixa.OptionsColumn.AllowEdit = False
        Me.ColCaixa.OptionsColumn.AllowFocus = False
        Me.ColCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCaixa.OptionsColumn.ReadOnly = True
        Me.ColCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCaixa.Width = 111
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColGrupo.Width = 134
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSubgrupo.Width = 115
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCodigo.Width = 153
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 0
        Me.ColProduto.Width = 265
        '
        'Col00
        '
        Me.Col00.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col00.AppearanceCell.Options.UseForeColor = True
        Me.Col00.AppearanceCell.Options.UseTextOptions = True
        Me.Col00.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col00.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col00.AppearanceHeader.Options.UseForeColor = True
        Me.Col00.AppearanceHeader.Options.UseTextOptions = True
        Me.Col00.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col00.Caption = "00"
        Me.Col00.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col00.FieldName = "00"
        Me.Col00.Name = "Col00"
        Me.Col00.OptionsColumn.AllowEdit = False
        Me.Col00.OptionsColumn.AllowFocus = False
        Me.Col00.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col00.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col00.OptionsColumn.ReadOnly = True
        Me.Col00.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col00.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col00.Visible = True
        Me.Col00.VisibleIndex = 1
        Me.Col00.Width = 102
        '
        'Col01
        '
        Me.Col01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col01.AppearanceCell.Options.UseForeColor = True
        Me.Col01.AppearanceCell.Options.UseTextOptions = True
        Me.Col01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col01.AppearanceHeader.Options.UseForeColor = True
        Me.Col01.AppearanceHeader.Options.UseTextOptions = True
        Me.Col01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col01.Caption = "01"
        Me.Col01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col01.FieldName = "01"
        Me.Col01.Name = "Col01"
        Me.Col01.OptionsColumn.AllowEdit = False
        Me.Col01.OptionsColumn.AllowFocus = False
        Me.Col01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col01.OptionsColumn.ReadOnly = True
        Me.Col01.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col01.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col01.Visible = True
        Me.Col01.VisibleIndex = 2
        Me.Col01.Width = 102
        '
        'Col02
        '
        Me.Col02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col02.AppearanceCell.Options.UseForeColor = True
        Me.Col02.AppearanceCell.Options.UseTextOptions = True
        Me.Col02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col02.AppearanceHeader.Options.UseForeColor = True
        Me.Col02.AppearanceHeader.Options.UseTextOptions = True
        Me.Col02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col02.Caption = "02"
        Me.Col02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col02.FieldName = "02"
        Me.Col02.Name = "Col02"
        Me.Col02.OptionsColumn.AllowEdit = False
        Me.Col02.OptionsColumn.AllowFocus = False
        Me.Col02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col02.OptionsColumn.ReadOnly = True
        Me.Col02.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col02.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col02.Visible = True
        Me.Col02.VisibleIndex = 3
        Me.Col02.Width = 102
        '
        'Col03
        '
        Me.Col03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col03.AppearanceCell.Options.UseForeColor = True
        Me.Col03.AppearanceCell.Options.UseTextOptions = True
        Me.Col03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col03.AppearanceHeader.Options.UseForeColor = True
        Me.Col03.AppearanceHeader.Options.UseTextOptions = True
        Me.Col03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col03.Caption = "03"
        Me.Col03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col03.FieldName = "03"
        Me.Col03.Name = "Col03"
        Me.Col03.OptionsColumn.AllowEdit = False
        Me.Col03.OptionsColumn.AllowFocus = False
        Me.Col03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col03.OptionsColumn.ReadOnly = True
        Me.Col03.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col03.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col03.Visible = True
        Me.Col03.VisibleIndex = 4
        Me.Col03.Width = 102
        '
        'Col04
        '
        Me.Col04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col04.AppearanceCell.Options.UseForeColor = True
        Me.Col04.AppearanceCell.Options.UseTextOptions = True
        Me.Col04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col04.AppearanceHeader.Options.UseForeColor = True
        Me.Col04.AppearanceHeader.Options.UseTextOptions = True
        Me.Col04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col04.Caption = "04"
        Me.Col04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col04.FieldName = "04"
        Me.Col04.Name = "Col04"
        Me.Col04.OptionsColumn.AllowEdit = False
        Me.Col04.OptionsColumn.AllowFocus = False
        Me.Col04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col04.OptionsColumn.ReadOnly = True
        Me.Col04.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col04.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col04.Visible = True
        Me.Col04.VisibleIndex = 5
        Me.Col04.Width = 102
        '
        'Col05
        '
        Me.Col05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col05.AppearanceCell.Options.UseForeColor = True
        Me.Col05.AppearanceCell.Options.UseTextOptions = True
        Me.Col05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col05.AppearanceHeader.Options.UseForeColor = True
        Me.Col05.AppearanceHeader.Options.UseTextOptions = True
        Me.Col05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col05.Caption = "05"
        Me.Col05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col05.FieldName = "05"
        Me.Col05.Name = "Col05"
        Me.Col05.OptionsColumn.AllowEdit = False
        Me.Col05.OptionsColumn.AllowFocus = False
        Me.Col05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col05.OptionsColumn.ReadOnly = True
        Me.Col05.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col05.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col05.Visible = True
        Me.Col05.VisibleIndex = 6
        Me.Col05.Width = 102
        '
        'Col06
        '
        Me.Col06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col06.AppearanceCell.Options.UseForeColor = True
        Me.Col06.AppearanceCell.Options.UseTextOptions = True
        Me.Col06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col06.AppearanceHeader.Options.UseForeColor = True
        Me.Col06.AppearanceHeader.Options.UseTextOptions = True
        Me.Col06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col06.Caption = "06"
        Me.Col06.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col06.FieldName = "06"
        Me.Col06.Name = "Col06"
        Me.Col06.OptionsColumn.AllowEdit = False
        Me.Col06.OptionsColumn.AllowFocus = False
        Me.Col06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col06.OptionsColumn.ReadOnly = True
        Me.Col06.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col06.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col06.Visible = True
        Me.Col06.VisibleIndex = 7
        Me.Col06.Width = 102
        '
        'Col07
        '
        Me.Col07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col07.AppearanceCell.Options.UseForeColor = True
        Me.Col07.AppearanceCell.Options.UseTextOptions = True
        Me.Col07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col07.AppearanceHeader.Options.UseForeColor = True
        Me.Col07.AppearanceHeader.Options.UseTextOptions = True
        Me.Col07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col07.Caption = "07"
        Me.Col07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col07.FieldName = "07"
        Me.Col07.Name = "Col07"
        Me.Col07.OptionsColumn.AllowEdit = False
        Me.Col07.OptionsColumn.AllowFocus = False
        Me.Col07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col07.OptionsColumn.ReadOnly = True
        Me.Col07.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col07.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col07.Visible = True
        Me.Col07.VisibleIndex = 8
        Me.Col07.Width = 102
        '
        'Col08
        '
        Me.Col08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col08.AppearanceCell.Options.UseForeColor = True
        Me.Col08.AppearanceCell.Options.UseTextOptions = True
        Me.Col08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col08.AppearanceHeader.Options.UseForeColor = True
        Me.Col08.AppearanceHeader.Options.UseTextOptions = True
        Me.Col08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col08.Caption = "08"
        Me.Col08.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col08.FieldName = "08"
        Me.Col08.Name = "Col08"
        Me.Col08.OptionsColumn.AllowEdit = False
        Me.Col08.OptionsColumn.AllowFocus = False
        Me.Col08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col08.OptionsColumn.ReadOnly = True
        Me.Col08.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col08.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col08.Visible = True
        Me.Col08.VisibleIndex = 9
        Me.Col08.Width = 102
        '
        'Col09
        '
        Me.Col09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col09.AppearanceCell.Options.UseForeColor = True
        Me.Col09.AppearanceCell.Options.UseTextOptions = True
        Me.Col09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col09.AppearanceHeader.Options.UseForeColor = True
        Me.Col09.AppearanceHeader.Options.UseTextOptions = True
        Me.Col09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col09.Caption = "09"
        Me.Col09.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col09.FieldName = "09"
        Me.Col09.Name = "Col09"
        Me.Col09.OptionsColumn.AllowEdit = False
        Me.Col09.OptionsColumn.AllowFocus = False
        Me.Col09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col09.OptionsColumn.ReadOnly = True
        Me.Col09.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col09.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col09.Visible = True
        Me.Col09.VisibleIndex = 10
        Me.Col09.Width = 102
        '
        'Col10
        '
        Me.Col10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col10.AppearanceCell.Options.UseForeColor = True
        Me.Col10.AppearanceCell.Options.UseTextOptions = True
        Me.Col10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col10.AppearanceHeader.Options.UseForeColor = True
        Me.Col10.AppearanceHeader.Options.UseTextOptions = True
        Me.Col10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col10.Caption = "10"
        Me.Col10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col10.FieldName = "10"
        Me.Col10.Name = "Col10"
        Me.Col10.OptionsColumn.AllowEdit = False
        Me.Col10.OptionsColumn.AllowFocus = False
        Me.Col10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col10.OptionsColumn.ReadOnly = True
        Me.Col10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col10.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col10.Visible = True
        Me.Col10.VisibleIndex = 11
        Me.Col10.Width = 102
        '
        'Col11
        '
        Me.Col11.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col11.AppearanceCell.Options.UseForeColor = True
        Me.Col11.AppearanceCell.Options.UseTextOptions = True
        Me.Col11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col11.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col11.AppearanceHeader.Options.UseForeColor = True
        Me.Col11.AppearanceHeader.Options.UseTextOptions = True
        Me.Col11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col11.Caption = "11"
        Me.Col11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col11.FieldName = "11"
        Me.Col11.Name = "Col11"
        Me.Col11.OptionsColumn.AllowEdit = False
        Me.Col11.OptionsColumn.AllowFocus = False
        Me.Col11.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col11.OptionsColumn.ReadOnly = True
        Me.Col11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col11.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col11.Visible = True
        Me.Col11.VisibleIndex = 12
        Me.Col11.Width = 102
        '
        'Col12
        '
        Me.Col12.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col12.AppearanceCell.Options.UseForeColor = True
        Me.Col12.AppearanceCell.Options.UseTextOptions = True
        Me.Col12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col12.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col12.AppearanceHeader.Options.UseForeColor = True
        Me.Col12.AppearanceHeader.Options.UseTextOptions = True
        Me.Col12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col12.Caption = "12"
        Me.Col12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col12.FieldName = "12"
        Me.Col12.Name = "Col12"
        Me.Col12.OptionsColumn.AllowEdit = False
        Me.Col12.OptionsColumn.AllowFocus = False
        Me.Col12.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col12.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col12.OptionsColumn.ReadOnly = True
        Me.Col12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col12.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col12.Visible = True
        Me.Col12.VisibleIndex = 13
        Me.Col12.Width = 102
        '
        'Col13
        '
        Me.Col13.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col13.AppearanceCell.Options.UseForeColor = True
        Me.Col13.AppearanceCell.Options.UseTextOptions = True
        Me.Col13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col13.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col13.AppearanceHeader.Options.UseForeColor = True
        Me.Col13.AppearanceHeader.Options.UseTextOptions = True
        Me.Col13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col13.Caption = "13"
        Me.Col13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col13.FieldName = "13"
        Me.Col13.Name = "Col13"
        Me.Col13.OptionsColumn.AllowEdit = False
        Me.Col13.OptionsColumn.AllowFocus = False
        Me.Col13.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col13.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col13.OptionsColumn.ReadOnly = True
        Me.Col13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col13.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col13.Visible = True
        Me.Col13.VisibleIndex = 14
        Me.Col13.Width = 102
        '
        'Col14
        '
        Me.Col14.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col14.AppearanceCell.Options.UseForeColor = True
        Me.Col14.AppearanceCell.Options.UseTextOptions = True
        Me.Col14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col14.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col14.AppearanceHeader.Options.UseForeColor = True
        Me.Col14.AppearanceHeader.Options.UseTextOptions = True
        Me.Col14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col14.Caption = "14"
        Me.Col14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col14.FieldName = "14"
        Me.Col14.Name = "Col14"
        Me.Col14.OptionsColumn.AllowEdit = False
        Me.Col14.OptionsColumn.AllowFocus = False
        Me.Col14.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col14.OptionsColumn.ReadOnly = True
        Me.Col14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col14.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col14.Visible = True
        Me.Col14.VisibleIndex = 15
        Me.Col14.Width = 102
        '
        'Col15
        '
        Me.Col15.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col15.AppearanceCell.Options.UseForeColor = True
        Me.Col15.AppearanceCell.Options.UseTextOptions = True
        Me.Col15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col15.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col15.AppearanceHeader.Options.UseForeColor = True
        Me.Col15.AppearanceHeader.Options.UseTextOptions = True
        Me.Col15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col15.Caption = "15"
        Me.Col15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col15.FieldName = "15"
        Me.Col15.Name = "Col15"
        Me.Col15.OptionsColumn.AllowEdit = False
        Me.Col15.OptionsColumn.AllowFocus = False
        Me.Col15.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col15.OptionsColumn.ReadOnly = True
        Me.Col15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col15.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col15.Visible = True
        Me.Col15.VisibleIndex = 16
        Me.Col15.Width = 102
        '
        'Col16
        '
        Me.Col16.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col16.AppearanceCell.Options.UseForeColor = True
        Me.Col16.AppearanceCell.Options.UseTextOptions = True
        Me.Col16.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col16.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col16.AppearanceHeader.Options.UseForeColor = True
        Me.Col16.AppearanceHeader.Options.UseTextOptions = True
        Me.Col16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col16.Caption = "16"
        Me.Col16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col16.FieldName = "16"
        Me.Col16.Name = "Col16"
        Me.Col16.OptionsColumn.AllowEdit = False
        Me.Col16.OptionsColumn.AllowFocus = False
        Me.Col16.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col16.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col16.OptionsColumn.ReadOnly = True
        Me.Col16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col16.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col16.Visible = True
        Me.Col16.VisibleIndex = 17
        Me.Col16.Width = 102
        '
        'Col17
        '
        Me.Col17.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col17.AppearanceCell.Options.UseForeColor = True
        Me.Col17.AppearanceCell.Options.UseTextOptions = True
        Me.Col17.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col17.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col17.AppearanceHeader.Options.UseForeColor = True
        Me.Col17.AppearanceHeader.Options.UseTextOptions = True
        Me.Col17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col17.Caption = "17"
        Me.Col17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col17.FieldName = "17"
        Me.Col17.Name = "Col17"
        Me.Col17.OptionsColumn.AllowEdit = False
        Me.Col17.OptionsColumn.AllowFocus = False
        Me.Col17.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col17.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col17.OptionsColumn.ReadOnly = True
        Me.Col17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col17.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col17.Visible = True
        Me.Col17.VisibleIndex = 18
        Me.Col17.Width = 102
        '
        'Col18
        '
        Me.Col18.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col18.AppearanceCell.Options.UseForeColor = True
        Me.Col18.AppearanceCell.Options.UseTextOptions = True
        Me.Col18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col18.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col18.AppearanceHeader.Options.UseForeColor = True
        Me.Col18.AppearanceHeader.Options.UseTextOptions = True
        Me.Col18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col18.Caption = "18"
        Me.Col18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col18.FieldName = "18"
        Me.Col18.Name = "Col18"
        Me.Col18.OptionsColumn.AllowEdit = False
        Me.Col18.OptionsColumn.AllowFocus = False
        Me.Col18.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col18.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col18.OptionsColumn.ReadOnly = True
        Me.Col18.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col18.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col18.Visible = True
        Me.Col18.VisibleIndex = 19
        Me.Col18.Width = 102
        '
        'Col19
        '
        Me.Col19.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col19.AppearanceCell.Options.UseForeColor = True
        Me.Col19.AppearanceCell.Options.UseTextOptions = True
        Me.Col19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col19.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col19.AppearanceHeader.Options.UseForeColor = True
        Me.Col19.AppearanceHeader.Options.UseTextOptions = True
        Me.Col19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col19.Caption = "19"
        Me.Col19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col19.FieldName = "19"
        Me.Col19.Name = "Col19"
        Me.Col19.OptionsColumn.AllowEdit = False
        Me.Col19.OptionsColumn.AllowFocus = False
        Me.Col19.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col19.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col19.OptionsColumn.ReadOnly = True
        Me.Col19.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col19.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col19.Visible = True
        Me.Col19.VisibleIndex = 20
        Me.Col19.Width = 102
        '
        'Col20
        '
        Me.Col20.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col20.AppearanceCell.Options.UseForeColor = True
        Me.Col20.AppearanceCell.Options.UseTextOptions = True
        Me.Col20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col20.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col20.AppearanceHeader.Options.UseForeColor = True
        Me.Col20.AppearanceHeader.Options.UseTextOptions = True
        Me.Col20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col20.Caption = "20"
        Me.Col20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col20.FieldName = "20"
        Me.Col20.Name = "Col20"
        Me.Col20.OptionsColumn.AllowEdit = False
        Me.Col20.OptionsColumn.AllowFocus = False
        Me.Col20.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col20.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col20.OptionsColumn.ReadOnly = True
        Me.Col20.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col20.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col20.Visible = True
        Me.Col20.VisibleIndex = 21
        Me.Col20.Width = 102
        '
        'Col21
        '
        Me.Col21.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col21.AppearanceCell.Options.UseForeColor = True
        Me.Col21.AppearanceCell.Options.UseTextOptions = True
        Me.Col21.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col21.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col21.AppearanceHeader.Options.UseForeColor = True
        Me.Col21.AppearanceHeader.Options.UseTextOptions = True
        Me.Col21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col21.Caption = "21"
        Me.Col21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col21.FieldName = "21"
        Me.Col21.Name = "Col21"
        Me.Col21.OptionsColumn.AllowEdit = False
        Me.Col21.OptionsColumn.AllowFocus = False
        Me.Col21.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col21.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col21.OptionsColumn.ReadOnly = True
        Me.Col21.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col21.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col21.Visible = True
        Me.Col21.VisibleIndex = 22
        Me.Col21.Width = 102
        '
        'Col22
        '
        Me.Col22.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col22.AppearanceCell.Options.UseForeColor = True
        Me.Col22.AppearanceCell.Options.UseTextOptions = True
        Me.Col22.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col22.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col22.AppearanceHeader.Options.UseForeColor = True
        Me.Col22.AppearanceHeader.Options.UseTextOptions = True
        Me.Col22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col22.Caption = "22"
        Me.Col22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col22.FieldName = "22"
        Me.Col22.Name = "Col22"
        Me.Col22.OptionsColumn.AllowEdit = False
        Me.Col22.OptionsColumn.AllowFocus = False
        Me.Col22.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col22.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col22.OptionsColumn.ReadOnly = True
        Me.Col22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col22.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col22.Visible = True
        Me.Col22.VisibleIndex = 23
        Me.Col22.Width = 102
        '
        'Col23
        '
        Me.Col23.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col23.AppearanceCell.Options.UseForeColor = True
        Me.Col23.AppearanceCell.Options.UseTextOptions = True
        Me.Col23.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col23.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col23.AppearanceHeader.Options.UseForeColor = True
        Me.Col23.AppearanceHeader.Options.UseTextOptions = True
        Me.Col23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col23.Caption = "23"
        Me.Col23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col23.FieldName = "23"
        Me.Col23.Name = "Col23"
        Me.Col23.OptionsColumn.AllowEdit = False
        Me.Col23.OptionsColumn.AllowFocus = False
        Me.Col23.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col23.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col23.OptionsColumn.ReadOnly = True
        Me.Col23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col23.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col23.Visible = True
        Me.Col23.VisibleIndex = 24
        Me.Col23.Width = 102
        '
        'ColTotalDia
        '
        Me.ColTotalDia.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTotalDia.AppearanceCell.Options.UseForeColor = True
        Me.ColTotalDia.AppearanceCell.Options.UseTextOptions = True
        Me.ColTotalDia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTotalDia.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTotalDia.AppearanceHeader.Options.UseForeColor = True
        Me.ColTotalDia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTotalDia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTotalDia.Caption = "Total"
        Me.ColTotalDia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTotalDia.FieldName = "Total"
        Me.ColTotalDia.Name = "ColTotalDia"
        Me.ColTotalDia.OptionsColumn.AllowEdit = False
        Me.ColTotalDia.OptionsColumn.AllowFocus = False
        Me.ColTotalDia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTotalDia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTotalDia.OptionsColumn.ReadOnly = True
        Me.ColTotalDia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColTotalDia.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColTotalDia.Visible = True
        Me.ColTotalDia.VisibleIndex = 25
        Me.ColTotalDia.Width = 102
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 583)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(936, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(186, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(750, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdInherit
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(244, 256)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdInheritStyle
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdInherit
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(456, 51)
        Me.PbAguarde.TabIndex = 452
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, verificando todos os caixas..."
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 0
        Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprime.Text = "Imprime"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdInherit
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdInherit
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 457
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdInheritStyle
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(120, 30)
        Me.PbMenuOperacoes.TabIndex = 458
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem3.Text = "&Imprime"
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdMicrosoftOffice
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdInherit
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.[asdGradientStyle3]
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdNoEffect
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageDropShadow
        Me.PowerButton2.ImageMargins = "3;0;0;0"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(776, 0)
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdInheritStyle
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(154, 30)
        Me.PowerButton2.TabIndex = 459
        Me.PowerButton2.Text = "Exibir:"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'cbTodos
        '
        Me.cbTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTodos.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbTodos.ForeColor = System.Drawing.Color.Navy
        Me.cbTodos.Items.AddRange(New Object() {"Todos", "Recebidos"})
        Me.cbTodos.Location = New System.Drawing.Point(817, 4)
        Me.cbTodos.Name = "cbTodos"
        Me.cbTodos.Size = New System.Drawing.Size(104, 22)
        Me.cbTodos.TabIndex = 460
        '
        'FRM_Visualiza_Produto_Por_Hora
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(930, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbTodos)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Visualiza_Produto_Por_Hora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendas por Hora"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
