Partial Class FRM_ItemPedido_Ident
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_ItemPedido_Ident))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.controlIdents = New DevExpress.XtraGrid.GridControl()
        Me.gvIdents = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ID_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.COD_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.controlItens = New DevExpress.XtraGrid.GridControl()
        Me.gvItens = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.hide_SEQ_ITEM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVinculos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.controlBusca = New DevExpress.XtraGrid.GridControl()
        Me.gvBusca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.hideID_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAtualizacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtBusca = New Controles.TextoNumerico()
        Me.btnTodos = New Stimulsoft.Controls.StiButton()
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnBuscar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesmarcarTudo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.controlIdents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIdents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.controlItens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvItens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.controlBusca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBusca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox2)
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(736, 463)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.controlIdents)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(504, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 200)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Identificadores Adicionados"
        '
        'controlIdents
        '
        Me.controlIdents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.controlIdents.Location = New System.Drawing.Point(8, 24)
        Me.controlIdents.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.controlIdents.MainView = Me.gvIdents
        Me.controlIdents.Name = "controlIdents"
        Me.controlIdents.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemCheckEdit8, Me.RepositoryItemCheckEdit9, Me.RepositoryItemCheckEdit7})
        Me.controlIdents.Size = New System.Drawing.Size(208, 168)
        Me.controlIdents.TabIndex = 207
        Me.controlIdents.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIdents, Me.GridView5})
        '
        'gvIdents
        '
        Me.gvIdents.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvIdents.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvIdents.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvIdents.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvIdents.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvIdents.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvIdents.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvIdents.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvIdents.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvIdents.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.Empty.Options.UseBackColor = True
        Me.gvIdents.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.EvenRow.Options.UseFont = True
        Me.gvIdents.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvIdents.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvIdents.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvIdents.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvIdents.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvIdents.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvIdents.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvIdents.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvIdents.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvIdents.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvIdents.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvIdents.Appearance.FocusedCell.Options.UseFont = True
        Me.gvIdents.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvIdents.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvIdents.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.gvIdents.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.FocusedRow.Options.UseFont = True
        Me.gvIdents.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvIdents.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvIdents.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvIdents.Appearance.FooterPanel.Options.UseFont = True
        Me.gvIdents.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvIdents.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvIdents.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvIdents.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvIdents.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvIdents.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvIdents.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvIdents.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvIdents.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvIdents.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvIdents.Appearance.GroupFooter.Options.UseFont = True
        Me.gvIdents.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvIdents.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.gvIdents.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvIdents.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvIdents.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvIdents.Appearance.GroupPanel.Options.UseFont = True
        Me.gvIdents.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvIdents.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvIdents.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvIdents.Appearance.GroupRow.Options.UseFont = True
        Me.gvIdents.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvIdents.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvIdents.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvIdents.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvIdents.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvIdents.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvIdents.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvIdents.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvIdents.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvIdents.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvIdents.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvIdents.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvIdents.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.OddRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.OddRow.Options.UseFont = True
        Me.gvIdents.Appearance.OddRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvIdents.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvIdents.Appearance.Preview.Options.UseBackColor = True
        Me.gvIdents.Appearance.Preview.Options.UseForeColor = True
        Me.gvIdents.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvIdents.Appearance.Row.Options.UseBackColor = True
        Me.gvIdents.Appearance.Row.Options.UseFont = True
        Me.gvIdents.Appearance.Row.Options.UseForeColor = True
        Me.gvIdents.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvIdents.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvIdents.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvIdents.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvIdents.Appearance.SelectedRow.Options.UseFont = True
        Me.gvIdents.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvIdents.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvIdents.Appearance.VertLine.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvIdents.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvIdents.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gvIdents.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvIdents.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gvIdents.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gvIdents.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvIdents.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvIdents.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvIdents.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.gvIdents.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gvIdents.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvIdents.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvIdents.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.gvIdents.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvIdents.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.gvIdents.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gvIdents.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvIdents.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvIdents.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.gvIdents.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gvIdents.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.AppearancePrint.Lines.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.Lines.Options.UseFont = True
        Me.gvIdents.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.gvIdents.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvIdents.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gvIdents.AppearancePrint.OddRow.Options.UseFont = True
        Me.gvIdents.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvIdents.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.AppearancePrint.Preview.Options.UseFont = True
        Me.gvIdents.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvIdents.AppearancePrint.Row.Options.UseFont = True
        Me.gvIdents.AppearancePrint.Row.Options.UseTextOptions = True
        Me.gvIdents.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvIdents.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvIdents.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID_IDENT, Me.COD_IDENT})
        Me.gvIdents.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.gvIdents.GridControl = Me.controlIdents
        Me.gvIdents.GroupRowHeight = 0
        Me.gvIdents.Name = "gvIdents"
        Me.gvIdents.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvIdents.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvIdents.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gvIdents.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvIdents.OptionsNavigation.AutoMoveRowFocus = False
        Me.gvIdents.OptionsNavigation.UseTabKey = False
        Me.gvIdents.OptionsPrint.PrintDetails = True
        Me.gvIdents.OptionsPrint.PrintFilterInfo = True
        Me.gvIdents.OptionsPrint.PrintHorzLines = False
        Me.gvIdents.OptionsPrint.PrintPreview = True
        Me.gvIdents.OptionsPrint.PrintVertLines = False
        Me.gvIdents.OptionsSelection.MultiSelect = True
        Me.gvIdents.OptionsView.EnableAppearanceEvenRow = True
        Me.gvIdents.OptionsView.EnableAppearanceOddRow = True
        Me.gvIdents.OptionsView.ShowFooter = True
        Me.gvIdents.OptionsView.ShowGroupPanel = False
        Me.gvIdents.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvIdents.OptionsView.ShowIndicator = False
        Me.gvIdents.PaintStyleName = "MixedXP"
        '
        'ID_IDENT
        '
        Me.ID_IDENT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ID_IDENT.AppearanceCell.Options.UseFont = True
        Me.ID_IDENT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ID_IDENT.AppearanceHeader.Options.UseFont = True
        Me.ID_IDENT.Caption = "ID_IDENT"
        Me.ID_IDENT.FieldName = "ID_IDENT"
        Me.ID_IDENT.Name = "ID_IDENT"
        '
        'COD_IDENT
        '
        Me.COD_IDENT.AppearanceCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COD_IDENT.AppearanceCell.Options.UseFont = True
        Me.COD_IDENT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.COD_IDENT.AppearanceHeader.Options.UseFont = True
        Me.COD_IDENT.Caption = "Identificador"
        Me.COD_IDENT.FieldName = "COD_IDENT"
        Me.COD_IDENT.Name = "COD_IDENT"
        Me.COD_IDENT.OptionsColumn.AllowEdit = False
        Me.COD_IDENT.OptionsColumn.AllowFocus = False
        Me.COD_IDENT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.COD_IDENT.OptionsColumn.ReadOnly = True
        Me.COD_IDENT.Visible = True
        Me.COD_IDENT.VisibleIndex = 0
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        Me.RepositoryItemCalcEdit2.ShowCloseButton = True
        Me.RepositoryItemCalcEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit3.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit3.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit3.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit3.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit3.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit3.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit3.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit3.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit3.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit3.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit3.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit3.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit3.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit3.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit3.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit3.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit3.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit3.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit8
        '
        Me.RepositoryItemCheckEdit8.AutoHeight = False
        Me.RepositoryItemCheckEdit8.Caption = ""
        Me.RepositoryItemCheckEdit8.Name = "RepositoryItemCheckEdit8"
        Me.RepositoryItemCheckEdit8.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        '
        'RepositoryItemCheckEdit9
        '
        Me.RepositoryItemCheckEdit9.AutoHeight = False
        Me.RepositoryItemCheckEdit9.Name = "RepositoryItemCheckEdit9"
        '
        'RepositoryItemCheckEdit7
        '
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
        Me.RepositoryItemCheckEdit7.ValueGrayed = CType(False, Object)
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.controlIdents
        Me.GridView5.Name = "GridView5"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.controlItens)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Itens do Pedido"
        '
        'controlItens
        '
        Me.controlItens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.controlItens.Location = New System.Drawing.Point(8, 24)
        Me.controlItens.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.controlItens.MainView = Me.gvItens
        Me.controlItens.Name = "controlItens"
        Me.controlItens.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit6, Me.RepositoryItemCheckEdit4})
        Me.controlItens.Size = New System.Drawing.Size(472, 168)
        Me.controlItens.TabIndex = 206
        Me.controlItens.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvItens, Me.GridView2})
        '
        'gvItens
        '
        Me.gvItens.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvItens.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvItens.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvItens.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvItens.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvItens.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvItens.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvItens.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvItens.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvItens.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvItens.Appearance.Empty.Options.UseBackColor = True
        Me.gvItens.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvItens.Appearance.EvenRow.Options.UseFont = True
        Me.gvItens.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvItens.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvItens.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvItens.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvItens.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvItens.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvItens.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvItens.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvItens.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvItens.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvItens.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvItens.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvItens.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvItens.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvItens.Appearance.FocusedCell.Options.UseFont = True
        Me.gvItens.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvItens.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvItens.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.gvItens.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvItens.Appearance.FocusedRow.Options.UseFont = True
        Me.gvItens.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvItens.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvItens.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvItens.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvItens.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvItens.Appearance.FooterPanel.Options.UseFont = True
        Me.gvItens.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvItens.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvItens.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvItens.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvItens.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvItens.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvItens.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvItens.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvItens.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvItens.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvItens.Appearance.GroupFooter.Options.UseFont = True
        Me.gvItens.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvItens.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.gvItens.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvItens.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvItens.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvItens.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvItens.Appearance.GroupPanel.Options.UseFont = True
        Me.gvItens.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvItens.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvItens.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvItens.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvItens.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvItens.Appearance.GroupRow.Options.UseFont = True
        Me.gvItens.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvItens.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvItens.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvItens.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvItens.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvItens.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvItens.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvItens.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvItens.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvItens.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvItens.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvItens.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvItens.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvItens.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvItens.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvItens.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvItens.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.OddRow.Options.UseBackColor = True
        Me.gvItens.Appearance.OddRow.Options.UseFont = True
        Me.gvItens.Appearance.OddRow.Options.UseForeColor = True
        Me.gvItens.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvItens.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvItens.Appearance.Preview.Options.UseBackColor = True
        Me.gvItens.Appearance.Preview.Options.UseForeColor = True
        Me.gvItens.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvItens.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvItens.Appearance.Row.Options.UseBackColor = True
        Me.gvItens.Appearance.Row.Options.UseFont = True
        Me.gvItens.Appearance.Row.Options.UseForeColor = True
        Me.gvItens.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvItens.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvItens.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvItens.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvItens.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvItens.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvItens.Appearance.SelectedRow.Options.UseFont = True
        Me.gvItens.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvItens.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvItens.Appearance.VertLine.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvItens.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvItens.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gvItens.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvItens.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gvItens.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvItens.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gvItens.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvItens.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvItens.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvItens.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.gvItens.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gvItens.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvItens.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvItens.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.gvItens.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvItens.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.gvItens.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gvItens.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvItens.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvItens.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.gvItens.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gvItens.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.AppearancePrint.Lines.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.Lines.Options.UseFont = True
        Me.gvItens.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.gvItens.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvItens.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gvItens.AppearancePrint.OddRow.Options.UseFont = True
        Me.gvItens.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvItens.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.AppearancePrint.Preview.Options.UseFont = True
        Me.gvItens.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvItens.AppearancePrint.Row.Options.UseFont = True
        Me.gvItens.AppearancePrint.Row.Options.UseTextOptions = True
        Me.gvItens.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvItens.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvItens.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.hide_SEQ_ITEM, Me.colProduto, Me.colDesc, Me.colQuantidade, Me.colVinculos})
        Me.gvItens.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.gvItens.GridControl = Me.controlItens
        Me.gvItens.GroupRowHeight = 0
        Me.gvItens.Name = "gvItens"
        Me.gvItens.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvItens.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvItens.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gvItens.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvItens.OptionsNavigation.AutoMoveRowFocus = False
        Me.gvItens.OptionsNavigation.UseTabKey = False
        Me.gvItens.OptionsPrint.PrintDetails = True
        Me.gvItens.OptionsPrint.PrintFilterInfo = True
        Me.gvItens.OptionsPrint.PrintHorzLines = False
        Me.gvItens.OptionsPrint.PrintPreview = True
        Me.gvItens.OptionsPrint.PrintVertLines = False
        Me.gvItens.OptionsSelection.MultiSelect = True
        Me.gvItens.OptionsView.EnableAppearanceEvenRow = True
        Me.gvItens.OptionsView.EnableAppearanceOddRow = True
        Me.gvItens.OptionsView.ShowFooter = True
        Me.gvItens.OptionsView.ShowGroupPanel = False
        Me.gvItens.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvItens.OptionsView.ShowIndicator = False
        Me.gvItens.PaintStyleName = "MixedXP"
        '
        'hide_SEQ_ITEM
        '
        Me.hide_SEQ_ITEM.Caption = "SEQ_ITEM_PEDIDO"
        Me.hide_SEQ_ITEM.FieldName = "SEQ_ITEM_PEDIDO"
        Me.hide_SEQ_ITEM.Name = "hide_SEQ_ITEM"
        '
        'colProduto
        '
        Me.colProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colProduto.AppearanceCell.Options.UseFont = True
        Me.colProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProduto.AppearanceHeader.Options.UseFont = True
        Me.colProduto.Caption = "Código"
        Me.colProduto.FieldName = "Código Produto"
        Me.colProduto.Name = "colProduto"
        Me.colProduto.OptionsColumn.AllowEdit = False
        Me.colProduto.OptionsColumn.AllowFocus = False
        Me.colProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colProduto.OptionsColumn.ReadOnly = True
        Me.colProduto.OptionsFilter.AllowAutoFilter = False
        Me.colProduto.OptionsFilter.AllowFilter = False
        Me.colProduto.Visible = True
        Me.colProduto.VisibleIndex = 0
        Me.colProduto.Width = 103
        '
        'colDesc
        '
        Me.colDesc.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colDesc.AppearanceCell.Options.UseFont = True
        Me.colDesc.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDesc.AppearanceHeader.Options.UseFont = True
        Me.colDesc.Caption = "Descrição"
        Me.colDesc.FieldName = "Nome Produto"
        Me.colDesc.Name = "colDesc"
        Me.colDesc.OptionsColumn.AllowEdit = False
        Me.colDesc.OptionsColumn.AllowFocus = False
        Me.colDesc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDesc.OptionsColumn.ReadOnly = True
        Me.colDesc.OptionsFilter.AllowAutoFilter = False
        Me.colDesc.OptionsFilter.AllowFilter = False
        Me.colDesc.Visible = True
        Me.colDesc.VisibleIndex = 1
        Me.colDesc.Width = 368
        '
        'colQuantidade
        '
        Me.colQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colQuantidade.AppearanceCell.Options.UseFont = True
        Me.colQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colQuantidade.AppearanceHeader.Options.UseFont = True
        Me.colQuantidade.Caption = "Quantidade"
        Me.colQuantidade.FieldName = "QUANTIDADE"
        Me.colQuantidade.Name = "colQuantidade"
        Me.colQuantidade.OptionsColumn.AllowEdit = False
        Me.colQuantidade.OptionsColumn.AllowFocus = False
        Me.colQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colQuantidade.OptionsColumn.ReadOnly = True
        Me.colQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.colQuantidade.OptionsFilter.AllowFilter = False
        Me.colQuantidade.Visible = True
        Me.colQuantidade.VisibleIndex = 2
        Me.colQuantidade.Width = 114
        '
        'colVinculos
        '
        Me.colVinculos.AppearanceCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colVinculos.AppearanceCell.Options.UseFont = True
        Me.colVinculos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colVinculos.AppearanceHeader.Options.UseFont = True
        Me.colVinculos.Caption = "Vinculado"
        Me.colVinculos.FieldName = "VINCULOS"
        Me.colVinculos.Name = "colVinculos"
        Me.colVinculos.OptionsColumn.AllowEdit = False
        Me.colVinculos.OptionsColumn.AllowFocus = False
        Me.colVinculos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colVinculos.OptionsColumn.ReadOnly = True
        Me.colVinculos.OptionsFilter.AllowAutoFilter = False
        Me.colVinculos.OptionsFilter.AllowFilter = False
        Me.colVinculos.Visible = True
        Me.colVinculos.VisibleIndex = 3
        Me.colVinculos.Width = 109
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemCalcEdit1.ShowCloseButton = True
        Me.RepositoryItemCalcEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit2.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Caption = ""
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        Me.RepositoryItemCheckEdit5.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        Me.RepositoryItemCheckEdit4.ValueGrayed = CType(False, Object)
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.controlItens
        Me.GridView2.Name = "GridView2"
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.controlBusca)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtBusca)
        Me.GBoxContaSelecionada.Controls.Add(Me.btnTodos)
        Me.GBoxContaSelecionada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 216)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(720, 240)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = "Identificadores"
        '
        'controlBusca
        '
        Me.controlBusca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.controlBusca.Location = New System.Drawing.Point(8, 65)
        Me.controlBusca.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.controlBusca.MainView = Me.gvBusca
        Me.controlBusca.Name = "controlBusca"
        Me.controlBusca.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1})
        Me.controlBusca.Size = New System.Drawing.Size(704, 167)
        Me.controlBusca.TabIndex = 206
        Me.controlBusca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBusca, Me.GridView4})
        '
        'gvBusca
        '
        Me.gvBusca.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvBusca.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvBusca.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvBusca.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvBusca.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvBusca.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvBusca.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvBusca.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvBusca.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvBusca.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.Empty.Options.UseBackColor = True
        Me.gvBusca.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.EvenRow.Options.UseFont = True
        Me.gvBusca.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvBusca.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvBusca.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvBusca.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvBusca.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvBusca.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvBusca.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvBusca.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvBusca.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvBusca.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvBusca.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvBusca.Appearance.FocusedCell.Options.UseFont = True
        Me.gvBusca.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvBusca.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvBusca.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.gvBusca.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.FocusedRow.Options.UseFont = True
        Me.gvBusca.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvBusca.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvBusca.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvBusca.Appearance.FooterPanel.Options.UseFont = True
        Me.gvBusca.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvBusca.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvBusca.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvBusca.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvBusca.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvBusca.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvBusca.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvBusca.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvBusca.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvBusca.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvBusca.Appearance.GroupFooter.Options.UseFont = True
        Me.gvBusca.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvBusca.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.gvBusca.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvBusca.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvBusca.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvBusca.Appearance.GroupPanel.Options.UseFont = True
        Me.gvBusca.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvBusca.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvBusca.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvBusca.Appearance.GroupRow.Options.UseFont = True
        Me.gvBusca.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvBusca.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvBusca.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvBusca.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvBusca.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvBusca.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvBusca.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvBusca.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvBusca.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvBusca.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvBusca.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvBusca.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvBusca.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.OddRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.OddRow.Options.UseFont = True
        Me.gvBusca.Appearance.OddRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvBusca.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvBusca.Appearance.Preview.Options.UseBackColor = True
        Me.gvBusca.Appearance.Preview.Options.UseForeColor = True
        Me.gvBusca.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvBusca.Appearance.Row.Options.UseBackColor = True
        Me.gvBusca.Appearance.Row.Options.UseFont = True
        Me.gvBusca.Appearance.Row.Options.UseForeColor = True
        Me.gvBusca.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvBusca.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvBusca.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvBusca.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvBusca.Appearance.SelectedRow.Options.UseFont = True
        Me.gvBusca.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvBusca.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvBusca.Appearance.VertLine.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvBusca.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvBusca.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gvBusca.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvBusca.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gvBusca.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gvBusca.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvBusca.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gvBusca.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvBusca.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.gvBusca.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gvBusca.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvBusca.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvBusca.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.gvBusca.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvBusca.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.gvBusca.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gvBusca.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvBusca.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvBusca.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.gvBusca.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gvBusca.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.AppearancePrint.Lines.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.Lines.Options.UseFont = True
        Me.gvBusca.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.gvBusca.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvBusca.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gvBusca.AppearancePrint.OddRow.Options.UseFont = True
        Me.gvBusca.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvBusca.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.AppearancePrint.Preview.Options.UseFont = True
        Me.gvBusca.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvBusca.AppearancePrint.Row.Options.UseFont = True
        Me.gvBusca.AppearancePrint.Row.Options.UseTextOptions = True
        Me.gvBusca.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gvBusca.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvBusca.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.hideID_IDENT, Me.ColCodigo, Me.ColAtualizacao})
        Me.gvBusca.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.gvBusca.GridControl = Me.controlBusca
        Me.gvBusca.GroupRowHeight = 0
        Me.gvBusca.Name = "gvBusca"
        Me.gvBusca.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvBusca.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvBusca.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gvBusca.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvBusca.OptionsNavigation.AutoMoveRowFocus = False
        Me.gvBusca.OptionsNavigation.UseTabKey = False
        Me.gvBusca.OptionsPrint.PrintDetails = True
        Me.gvBusca.OptionsPrint.PrintFilterInfo = True
        Me.gvBusca.OptionsPrint.PrintHorzLines = False
        Me.gvBusca.OptionsPrint.PrintPreview = True
        Me.gvBusca.OptionsPrint.PrintVertLines = False
        Me.gvBusca.OptionsView.EnableAppearanceEvenRow = True
        Me.gvBusca.OptionsView.EnableAppearanceOddRow = True
        Me.gvBusca.OptionsView.ShowFooter = True
        Me.gvBusca.OptionsView.ShowGroupPanel = False
        Me.gvBusca.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvBusca.OptionsView.ShowIndicator = False
        Me.gvBusca.PaintStyleName = "MixedXP"
        '
        'hideID_IDENT
        '
        Me.hideID_IDENT.Caption = "ID_IDENT"
        Me.hideID_IDENT.FieldName = "ID_IDENT"
        Me.hideID_IDENT.Name = "hideID_IDENT"
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "COD_IDENT"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 469
        '
        'ColAtualizacao
        '
        Me.ColAtualizacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacao.AppearanceCell.Options.UseFont = True
        Me.ColAtualizacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColAtualizacao.AppearanceHeader.Options.UseFont = True
        Me.ColAtualizacao.Caption = "Data Atualização"
        Me.ColAtualizacao.FieldName = "DT_ATUALIZACAO"
        Me.ColAtualizacao.Name = "ColAtualizacao"
        Me.ColAtualizacao.OptionsColumn.AllowEdit = False
        Me.ColAtualizacao.OptionsColumn.AllowFocus = False
        Me.ColAtualizacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAtualizacao.OptionsColumn.ReadOnly = True
        Me.ColAtualizacao.Visible = True
        Me.ColAtualizacao.VisibleIndex = 1
        Me.ColAtualizacao.Width = 233
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.controlBusca
        Me.GridView4.Name = "GridView4"
        '
        'txtBusca
        '
        Me.txtBusca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBusca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBusca.BackColor = System.Drawing.Color.White
        Me.txtBusca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ComFoco
        Me.txtBusca.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtBusca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoWindows
        Me.txtBusca.Location = New System.Drawing.Point(8, 33)
        Me.txtBusca.MaxLength = 100
        Me.txtBusca.MostrarMensagem = True
        Me.txtBusca.Name = "txtBusca"
        Me.txtBusca.Size = New System.Drawing.Size(272, 21)
        Me.txtBusca.TabIndex = 4
        '
        'btnTodos
        '
        Me.btnTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnTodos.Image = Nothing
        Me.btnTodos.Location = New System.Drawing.Point(288, 32)
        Me.btnTodos.Name = "btnTodos"
        Me.btnTodos.Size = New System.Drawing.Size(48, 22)
        Me.btnTodos.TabIndex = 7
        Me.btnTodos.Text = "Todos"
        Me.btnTodos.UseVisualStyleBackColor = False
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-1, 509)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(753, 22)
        Me.lblRodaPe.TabIndex = 450
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnBuscar, Me.btnDesmarcarTudo})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 25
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBuscar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDesmarcarTudo)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnBuscar
        '
        Me.btnBuscar.Caption = "Buscar"
        Me.btnBuscar.Id = 22
        Me.btnBuscar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnBuscar.Name = "btnBuscar"
        '
        'btnDesmarcarTudo
        '
        Me.btnDesmarcarTudo.Caption = "Desmarcar Tudo"
        Me.btnDesmarcarTudo.Id = 24
        Me.btnDesmarcarTudo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnDesmarcarTudo.Name = "btnDesmarcarTudo"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(754, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 528)
        Me.barDockControlBottom.Size = New System.Drawing.Size(754, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 491)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(754, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 491)
        '
        'FRM_ItemPedido_Ident
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(754, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_ItemPedido_Ident"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Identificadores Pedido :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.controlIdents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIdents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.controlItens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvItens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        CType(Me.controlBusca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBusca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
