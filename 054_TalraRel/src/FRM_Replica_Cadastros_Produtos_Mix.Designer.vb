<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Replica_Cadastros_Produtos_Mix
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbSelecionar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbSelecionarTodas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbDesmarcarTodas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMudarVisualizacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private arraySelecao As System.Collections.ArrayList
    
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Replica_Cadastros_Produtos_Mix))
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.pcGrids = New DevExpress.XtraEditors.PanelControl
        Me.gcModelos = New DevExpress.XtraGrid.GridControl
        Me.grdViewModelos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCheck = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gcLojas = New DevExpress.XtraGrid.GridControl
        Me.grdViewLojas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Marcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.BbSelecionar = New DevExpress.XtraBars.BarButtonItem
        Me.BbSelecionarTodas = New DevExpress.XtraBars.BarButtonItem
        Me.BbDesmarcarTodas = New DevExpress.XtraBars.BarButtonItem
        Me.BbMudarVisualizacao = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcGrids.SuspendLayout()
        CType(Me.gcModelos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewModelos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.Tag = False
        '
        'pcGrids
        '
        Me.pcGrids.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pcGrids.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pcGrids.Appearance.Options.UseBackColor = True
        Me.pcGrids.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcGrids.Controls.Add(Me.gcModelos)
        Me.pcGrids.Controls.Add(Me.gcLojas)
        Me.pcGrids.Controls.Add(Me.progressBarControl3)
        Me.pcGrids.Location = New System.Drawing.Point(8, 40)
        Me.pcGrids.Name = "pcGrids"
        Me.pcGrids.Size = New System.Drawing.Size(424, 316)
        Me.pcGrids.TabIndex = 0
        Me.pcGrids.TabStop = True
        '
        'gcModelos
        '
        Me.gcModelos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcModelos.Location = New System.Drawing.Point(10, 10)
        Me.gcModelos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcModelos.MainView = Me.grdViewModelos
        Me.gcModelos.Name = "gcModelos"
        Me.gcModelos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit2})
        Me.gcModelos.Size = New System.Drawing.Size(404, 296)
        Me.gcModelos.TabIndex = 74
        Me.gcModelos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewModelos, Me.GridView2})
        Me.gcModelos.Visible = False
        '
        'grdViewModelos
        '
        Me.grdViewModelos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewModelos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewModelos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewModelos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewModelos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.grdViewModelos.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.grdViewModelos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewModelos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewModelos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewModelos.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewModelos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.GroupRow.Options.UseFont = True
        Me.grdViewModelos.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewModelos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewModelos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewModelos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdViewModelos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewModelos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.grdViewModelos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdViewModelos.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.OddRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.OddRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewModelos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewModelos.Appearance.Preview.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.Preview.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.grdViewModelos.Appearance.Row.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.Row.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.grdViewModelos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewModelos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewModelos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdViewModelos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdViewModelos.Appearance.VertLine.Options.UseBackColor = True
        Me.grdViewModelos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewModelos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCheck, Me.ColNome, Me.ColCodigo})
        Me.grdViewModelos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.grdViewModelos.GridControl = Me.gcModelos
        Me.grdViewModelos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grdViewModelos.GroupPanelText = "Arraste a coluna para agrupar."
        Me.grdViewModelos.GroupRowHeight = 0
        Me.grdViewModelos.Name = "grdViewModelos"
        Me.grdViewModelos.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdViewModelos.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewModelos.OptionsNavigation.UseTabKey = False
        Me.grdViewModelos.OptionsPrint.PrintDetails = True
        Me.grdViewModelos.OptionsPrint.PrintFilterInfo = True
        Me.grdViewModelos.OptionsPrint.PrintPreview = True
        Me.grdViewModelos.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewModelos.OptionsView.EnableAppearanceOddRow = True
        Me.grdViewModelos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewModelos.OptionsView.ShowIndicator = False
        Me.grdViewModelos.PaintStyleName = "Style3D"
        '
        'colCheck
        '
        Me.colCheck.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.colCheck.AppearanceCell.Options.UseForeColor = True
        Me.colCheck.AppearanceCell.Options.UseTextOptions = True
        Me.colCheck.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCheck.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colCheck.AppearanceHeader.Options.UseForeColor = True
        Me.colCheck.AppearanceHeader.Options.UseTextOptions = True
        Me.colCheck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCheck.Caption = "[x]"
        Me.colCheck.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colCheck.FieldName = "colCheck"
        Me.colCheck.Name = "colCheck"
        Me.colCheck.OptionsColumn.AllowMove = False
        Me.colCheck.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colCheck.Visible = True
        Me.colCheck.VisibleIndex = 0
        Me.colCheck.Width = 30
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ValueGrayed = False
        '
        'ColNome
        '
        Me.ColNome.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNome.AppearanceCell.Options.UseForeColor = True
        Me.ColNome.AppearanceCell.Options.UseTextOptions = True
        Me.ColNome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNome.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNome.AppearanceHeader.Options.UseForeColor = True
        Me.ColNome.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNome.Caption = "Descrição"
        Me.ColNome.FieldName = "MODELOLOJA"
        Me.ColNome.Name = "ColNome"
        Me.ColNome.OptionsColumn.AllowEdit = False
        Me.ColNome.OptionsColumn.AllowMove = False
        Me.ColNome.OptionsColumn.ReadOnly = True
        Me.ColNome.Visible = True
        Me.ColNome.VisibleIndex = 1
        Me.ColNome.Width = 372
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
        Me.ColCodigo.FieldName = "ID_MODELOLOJA"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowMove = False
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Width = 268
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcModelos
        Me.GridView2.Name = "GridView2"
        '
        'gcLojas
        '
        Me.gcLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcLojas.Location = New System.Drawing.Point(10, 10)
        Me.gcLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcLojas.MainView = Me.grdViewLojas
        Me.gcLojas.Name = "gcLojas"
        Me.gcLojas.Size = New System.Drawing.Size(404, 286)
        Me.gcLojas.TabIndex = 73
        Me.gcLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLojas, Me.GridView6})
        Me.gcLojas.Visible = False
        '
        'grdViewLojas
        '
        Me.grdViewLojas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewLojas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewLojas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewLojas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewLojas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.grdViewLojas.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.grdViewLojas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewLojas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewLojas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdViewLojas.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdViewLojas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.GroupRow.Options.UseFont = True
        Me.grdViewLojas.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewLojas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdViewLojas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdViewLojas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdViewLojas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdViewLojas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.grdViewLojas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdViewLojas.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.OddRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.OddRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdViewLojas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdViewLojas.Appearance.Preview.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.Preview.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.grdViewLojas.Appearance.Row.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.Row.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.grdViewLojas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewLojas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewLojas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdViewLojas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdViewLojas.Appearance.VertLine.Options.UseBackColor = True
        Me.grdViewLojas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Marcar, Me.ColunaCodigo, Me.ColunaNome, Me.ColunaCidade, Me.ColunaEstado})
        Me.grdViewLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.grdViewLojas.GridControl = Me.gcLojas
        Me.grdViewLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grdViewLojas.GroupPanelText = "Arraste a coluna para agrupar."
        Me.grdViewLojas.GroupRowHeight = 0
        Me.grdViewLojas.Name = "grdViewLojas"
        Me.grdViewLojas.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdViewLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdViewLojas.OptionsNavigation.UseTabKey = False
        Me.grdViewLojas.OptionsPrint.PrintDetails = True
        Me.grdViewLojas.OptionsPrint.PrintFilterInfo = True
        Me.grdViewLojas.OptionsPrint.PrintPreview = True
        Me.grdViewLojas.OptionsView.EnableAppearanceEvenRow = True
        Me.grdViewLojas.OptionsView.EnableAppearanceOddRow = True
        Me.grdViewLojas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewLojas.OptionsView.ShowIndicator = False
        Me.grdViewLojas.PaintStyleName = "Style3D"
        '
        'Marcar
        '
        Me.Marcar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Marcar.AppearanceCell.Options.UseForeColor = True
        Me.Marcar.AppearanceCell.Options.UseTextOptions = True
        Me.Marcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Marcar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Marcar.AppearanceHeader.Options.UseForeColor = True
        Me.Marcar.AppearanceHeader.Options.UseTextOptions = True
        Me.Marcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Marcar.Caption = "[x]"
        Me.Marcar.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Marcar.FieldName = "Marcar"
        Me.Marcar.Name = "Marcar"
        Me.Marcar.OptionsColumn.AllowMove = False
        Me.Marcar.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.Marcar.Visible = True
        Me.Marcar.VisibleIndex = 0
        Me.Marcar.Width = 30
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Loja"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowMove = False
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 1
        Me.ColunaCodigo.Width = 62
        '
        'ColunaNome
        '
        Me.ColunaNome.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNome.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNome.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNome.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNome.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNome.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNome.Caption = "Loja"
        Me.ColunaNome.FieldName = "Nome Loja"
        Me.ColunaNome.Name = "ColunaNome"
        Me.ColunaNome.OptionsColumn.AllowEdit = False
        Me.ColunaNome.OptionsColumn.AllowMove = False
        Me.ColunaNome.OptionsColumn.ReadOnly = True
        Me.ColunaNome.Visible = True
        Me.ColunaNome.VisibleIndex = 2
        Me.ColunaNome.Width = 157
        '
        'ColunaCidade
        '
        Me.ColunaCidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCidade.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 3
        Me.ColunaCidade.Width = 103
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 4
        Me.ColunaEstado.Width = 50
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gcLojas
        Me.GridView6.Name = "GridView6"
        '
        'progressBarControl3
        '
        Me.progressBarControl3.EditValue = 100
        Me.progressBarControl3.Location = New System.Drawing.Point(16, 264)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(392, 16)
        Me.progressBarControl3.TabIndex = 49
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(0, 48)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem2, Me.BbSelecionar, Me.BbSelecionarTodas, Me.BarButtonItem9, Me.BbDesmarcarTodas, Me.BbMudarVisualizacao})
        Me.BarManager1.LargeImages = Me.ImageList1
        Me.BarManager1.MaxItemId = 25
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9)})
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
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BbSelecionar), New DevExpress.XtraBars.LinkPersistInfo(Me.BbSelecionarTodas), New DevExpress.XtraBars.LinkPersistInfo(Me.BbDesmarcarTodas), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMudarVisualizacao)})
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.BarSubItem2.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BbSelecionar
        '
        Me.BbSelecionar.Caption = "Replicar Cadastro"
        Me.BbSelecionar.Id = 21
        Me.BbSelecionar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BbSelecionar.Name = "BbSelecionar"
        '
        'BbSelecionarTodas
        '
        Me.BbSelecionarTodas.Caption = "[x] Todas"
        Me.BbSelecionarTodas.Id = 22
        Me.BbSelecionarTodas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.BbSelecionarTodas.Name = "BbSelecionarTodas"
        '
        'BbDesmarcarTodas
        '
        Me.BbDesmarcarTodas.Caption = "[  ] Todas"
        Me.BbDesmarcarTodas.Id = 23
        Me.BbDesmarcarTodas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.BbDesmarcarTodas.Name = "BbDesmarcarTodas"
        '
        'BbMudarVisualizacao
        '
        Me.BbMudarVisualizacao.Caption = "Mudar Visualização"
        Me.BbMudarVisualizacao.Id = 24
        Me.BbMudarVisualizacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.BbMudarVisualizacao.Name = "BbMudarVisualizacao"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem9.Caption = "&Fim"
        Me.BarButtonItem9.Id = 18
        Me.BarButtonItem9.ImageIndex = 1
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(442, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 368)
        Me.barDockControlBottom.Size = New System.Drawing.Size(442, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 331)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(442, 37)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 331)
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
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1247.bmp")
        Me.ImageList1.Images.SetKeyName(1, "79.bmp")
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Replica_Cadastros_Produtos_Mix
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(442, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.pcGrids)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Replica_Cadastros_Produtos_Mix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seletor de Mix"
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcGrids.ResumeLayout(False)
        CType(Me.gcModelos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewModelos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pcGrids As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Marcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents progressBarControl3 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents grdViewLojas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcModelos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewModelos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
