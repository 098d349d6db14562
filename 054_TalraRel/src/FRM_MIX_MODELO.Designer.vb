<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_MIX_MODELO
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_MIX_MODELO))
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbModelos = New System.Windows.Forms.ComboBox()
        Me.GridControlModelo = New DevExpress.XtraGrid.GridControl()
        Me.grdMixModelo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPreço = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BbMenuAdd = New DevExpress.XtraBars.BarSubItem()
        Me.BbMenuAddGrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuAddSubgrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuAddProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuExcluirSelecao = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.panelDataGrid.SuspendLayout()
        CType(Me.GridControlModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMixModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.Label1)
        Me.panelDataGrid.Controls.Add(Me.cbModelos)
        Me.panelDataGrid.Controls.Add(Me.GridControlModelo)
        Me.panelDataGrid.Location = New System.Drawing.Point(8, 40)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(744, 462)
        Me.panelDataGrid.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Modelo"
        '
        'cbModelos
        '
        Me.cbModelos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModelos.Location = New System.Drawing.Point(8, 32)
        Me.cbModelos.Name = "cbModelos"
        Me.cbModelos.Size = New System.Drawing.Size(200, 21)
        Me.cbModelos.TabIndex = 5
        '
        'GridControlModelo
        '
        Me.GridControlModelo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControlModelo.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlModelo.Location = New System.Drawing.Point(8, 64)
        Me.GridControlModelo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlModelo.MainView = Me.grdMixModelo
        Me.GridControlModelo.Name = "GridControlModelo"
        Me.GridControlModelo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.RepositoryItemCalcEdit1})
        Me.GridControlModelo.Size = New System.Drawing.Size(728, 391)
        Me.GridControlModelo.TabIndex = 4
        Me.GridControlModelo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMixModelo, Me.GridView3})
        '
        'grdMixModelo
        '
        Me.grdMixModelo.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixModelo.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.Empty.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.EvenRow.Options.UseFont = True
        Me.grdMixModelo.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdMixModelo.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixModelo.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdMixModelo.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.grdMixModelo.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FocusedCell.Options.UseFont = True
        Me.grdMixModelo.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.grdMixModelo.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.grdMixModelo.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FocusedRow.Options.UseFont = True
        Me.grdMixModelo.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdMixModelo.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.FooterPanel.Options.UseFont = True
        Me.grdMixModelo.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixModelo.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdMixModelo.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.GroupFooter.Options.UseFont = True
        Me.grdMixModelo.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.GroupPanel.Options.UseFont = True
        Me.grdMixModelo.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdMixModelo.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.GroupRow.Options.UseFont = True
        Me.grdMixModelo.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdMixModelo.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdMixModelo.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdMixModelo.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdMixModelo.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdMixModelo.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdMixModelo.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdMixModelo.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.grdMixModelo.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdMixModelo.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.OddRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.OddRow.Options.UseFont = True
        Me.grdMixModelo.Appearance.OddRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdMixModelo.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdMixModelo.Appearance.Preview.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.Preview.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.grdMixModelo.Appearance.Row.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.Row.Options.UseFont = True
        Me.grdMixModelo.Appearance.Row.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.grdMixModelo.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdMixModelo.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdMixModelo.Appearance.SelectedRow.Options.UseFont = True
        Me.grdMixModelo.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdMixModelo.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdMixModelo.Appearance.VertLine.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMixModelo.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixModelo.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.EvenRow.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixModelo.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdMixModelo.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdMixModelo.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixModelo.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.grdMixModelo.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdMixModelo.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdMixModelo.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.grdMixModelo.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixModelo.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.grdMixModelo.AppearancePrint.GroupRow.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdMixModelo.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMixModelo.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.grdMixModelo.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
        Me.grdMixModelo.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.AppearancePrint.Lines.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.Lines.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.grdMixModelo.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixModelo.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.grdMixModelo.AppearancePrint.OddRow.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixModelo.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixModelo.AppearancePrint.Preview.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixModelo.AppearancePrint.Row.Options.UseFont = True
        Me.grdMixModelo.AppearancePrint.Row.Options.UseTextOptions = True
        Me.grdMixModelo.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixModelo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.grdMixModelo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColPreço, Me.ColUnidade})
        Me.grdMixModelo.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.grdMixModelo.GridControl = Me.GridControlModelo
        Me.grdMixModelo.GroupCount = 2
        Me.grdMixModelo.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.grdMixModelo.GroupRowHeight = 0
        Me.grdMixModelo.Name = "grdMixModelo"
        Me.grdMixModelo.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdMixModelo.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdMixModelo.OptionsLayout.Columns.RemoveOldColumns = False
        Me.grdMixModelo.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdMixModelo.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdMixModelo.OptionsPrint.PrintDetails = True
        Me.grdMixModelo.OptionsPrint.PrintFilterInfo = True
        Me.grdMixModelo.OptionsPrint.PrintHorzLines = False
        Me.grdMixModelo.OptionsPrint.PrintPreview = True
        Me.grdMixModelo.OptionsView.ColumnAutoWidth = False
        Me.grdMixModelo.OptionsView.EnableAppearanceEvenRow = True
        Me.grdMixModelo.OptionsView.EnableAppearanceOddRow = True
        Me.grdMixModelo.OptionsView.ShowAutoFilterRow = True
        Me.grdMixModelo.OptionsView.ShowFooter = True
        Me.grdMixModelo.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdMixModelo.OptionsView.ShowIndicator = False
        Me.grdMixModelo.PaintStyleName = "MixedXP"
        Me.grdMixModelo.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "GRUPO"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "SUBGRUPO"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowMove = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.FixedWidth = True
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AllowFilter = False
        Me.ColCodigo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Código Produto", "Total Itens: {0:n0}")})
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 115
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColProduto.OptionsColumn.AllowMove = False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColProduto.OptionsColumn.FixedWidth = True
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 446
        '
        'ColPreço
        '
        Me.ColPreço.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColPreço.AppearanceCell.Options.UseFont = True
        Me.ColPreço.AppearanceCell.Options.UseTextOptions = True
        Me.ColPreço.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPreço.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.Caption = "Preço"
        Me.ColPreço.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPreço.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPreço.FieldName = "Preço Venda"
        Me.ColPreço.Name = "ColPreço"
        Me.ColPreço.OptionsColumn.AllowEdit = False
        Me.ColPreço.OptionsColumn.AllowFocus = False
        Me.ColPreço.OptionsColumn.AllowMove = False
        Me.ColPreço.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPreço.OptionsColumn.FixedWidth = True
        Me.ColPreço.OptionsColumn.ReadOnly = True
        Me.ColPreço.OptionsFilter.AllowAutoFilter = False
        Me.ColPreço.Visible = True
        Me.ColPreço.VisibleIndex = 3
        Me.ColPreço.Width = 89
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowMove = False
        Me.ColUnidade.OptionsColumn.FixedWidth = True
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 2
        Me.ColUnidade.Width = 59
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
        Me.RepositoryItemLookUpEdit1.HotTrackItems = False
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        Me.Calendario.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'EditaTexto
        '
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControlModelo
        Me.GridView3.Name = "GridView3"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "&Operações"
        Me.BarSubItem1.Id = 0
        Me.BarSubItem1.ImageIndex = 0
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem1.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.BarSubItem1.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem1.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem1.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.BarSubItem1.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl1.Location = New System.Drawing.Point(762, 37)
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 477)
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "&Fim"
        Me.BarButtonItem9.Id = 18
        Me.BarButtonItem9.ImageIndex = 1
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'BarManager1
        '
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageList1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem2, Me.BbMenuExcluirSelecao, Me.BbMenuCancelar, Me.BbMenuFim, Me.BbMenuAdd, Me.BbMenuAddGrupo, Me.BbMenuAddSubgrupo, Me.BbMenuAddProduto})
        Me.BarManager1.LargeImages = Me.ImageList1
        Me.BarManager1.MaxItemId = 23
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.BarManager1.ShowCloseButton = True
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "&Operações"
        Me.BarSubItem2.Id = 0
        Me.BarSubItem2.ImageIndex = 0
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuAdd), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuExcluirSelecao), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuCancelar)})
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.BarSubItem2.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BbMenuAdd
        '
        Me.BbMenuAdd.Caption = "Adicionar"
        Me.BbMenuAdd.Id = 19
        Me.BbMenuAdd.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuAddGrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuAddSubgrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuAddProduto)})
        Me.BbMenuAdd.Name = "BbMenuAdd"
        '
        'BbMenuAddGrupo
        '
        Me.BbMenuAddGrupo.Caption = "Grupo"
        Me.BbMenuAddGrupo.Id = 20
        Me.BbMenuAddGrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.BbMenuAddGrupo.Name = "BbMenuAddGrupo"
        '
        'BbMenuAddSubgrupo
        '
        Me.BbMenuAddSubgrupo.Caption = "Subgrupo"
        Me.BbMenuAddSubgrupo.Id = 21
        Me.BbMenuAddSubgrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.BbMenuAddSubgrupo.Name = "BbMenuAddSubgrupo"
        '
        'BbMenuAddProduto
        '
        Me.BbMenuAddProduto.Caption = "Produto"
        Me.BbMenuAddProduto.Id = 22
        Me.BbMenuAddProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.BbMenuAddProduto.Name = "BbMenuAddProduto"
        '
        'BbMenuExcluirSelecao
        '
        Me.BbMenuExcluirSelecao.Caption = "Excluir Selecionado"
        Me.BbMenuExcluirSelecao.Id = 21
        Me.BbMenuExcluirSelecao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.BbMenuExcluirSelecao.Name = "BbMenuExcluirSelecao"
        '
        'BbMenuCancelar
        '
        Me.BbMenuCancelar.Caption = "Limpar Tela"
        Me.BbMenuCancelar.Id = 22
        Me.BbMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.BbMenuCancelar.Name = "BbMenuCancelar"
        '
        'BbMenuFim
        '
        Me.BbMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BbMenuFim.Caption = "&Fim"
        Me.BbMenuFim.Id = 18
        Me.BbMenuFim.ImageIndex = 1
        Me.BbMenuFim.Name = "BbMenuFim"
        Me.BbMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(762, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 514)
        Me.barDockControlBottom.Size = New System.Drawing.Size(762, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 477)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(762, 37)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 477)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1247.bmp")
        Me.ImageList1.Images.SetKeyName(1, "79.bmp")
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
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_MIX_MODELO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(762, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_MIX_MODELO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Mix Modelos"
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.GridControlModelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMixModelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdMixModelo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlModelo As DevExpress.XtraGrid.GridControl
    Friend WithEvents cbModelos As System.Windows.Forms.ComboBox
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbMenuExcluirSelecao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAdd As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbMenuAddGrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAddSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAddProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
