<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_MIX_LOJA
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_MIX_LOJA))
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.GridControlLoja = New DevExpress.XtraGrid.GridControl()
        Me.grdMixLoja = New DevExpress.XtraGrid.Views.Grid.GridView()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtArea = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtModelo = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLoja = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNmLoja = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuProcura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSerieECF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVerifica = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAutentica = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLicencaInstalada = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BbMenuConsultar = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuAdd = New DevExpress.XtraBars.BarSubItem()
        Me.BbMenuAddGrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuAddSubgrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuAddProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuLimparMix = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuReplicarMix = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuExcluirSelecao = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.BbMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.panelDataGrid.SuspendLayout()
        CType(Me.GridControlLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMixLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GridControlLoja)
        Me.panelDataGrid.Controls.Add(Me.GroupBox2)
        Me.panelDataGrid.Location = New System.Drawing.Point(8, 40)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(744, 462)
        Me.panelDataGrid.TabIndex = 0
        '
        'GridControlLoja
        '
        Me.GridControlLoja.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControlLoja.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlLoja.Location = New System.Drawing.Point(8, 80)
        Me.GridControlLoja.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLoja.MainView = Me.grdMixLoja
        Me.GridControlLoja.Name = "GridControlLoja"
        Me.GridControlLoja.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.RepositoryItemCalcEdit1})
        Me.GridControlLoja.Size = New System.Drawing.Size(728, 375)
        Me.GridControlLoja.TabIndex = 4
        Me.GridControlLoja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMixLoja, Me.GridView3})
        '
        'grdMixLoja
        '
        Me.grdMixLoja.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdMixLoja.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixLoja.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.Empty.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.grdMixLoja.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.EvenRow.Options.UseFont = True
        Me.grdMixLoja.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdMixLoja.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixLoja.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.grdMixLoja.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.grdMixLoja.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FocusedCell.Options.UseFont = True
        Me.grdMixLoja.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.grdMixLoja.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.grdMixLoja.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FocusedRow.Options.UseFont = True
        Me.grdMixLoja.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdMixLoja.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.FooterPanel.Options.UseFont = True
        Me.grdMixLoja.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdMixLoja.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdMixLoja.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.GroupFooter.Options.UseFont = True
        Me.grdMixLoja.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.grdMixLoja.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.GroupPanel.Options.UseFont = True
        Me.grdMixLoja.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdMixLoja.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.GroupRow.Options.UseFont = True
        Me.grdMixLoja.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdMixLoja.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdMixLoja.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdMixLoja.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdMixLoja.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdMixLoja.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grdMixLoja.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.grdMixLoja.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.grdMixLoja.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.grdMixLoja.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.OddRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.OddRow.Options.UseFont = True
        Me.grdMixLoja.Appearance.OddRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.grdMixLoja.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.grdMixLoja.Appearance.Preview.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.Preview.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.grdMixLoja.Appearance.Row.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.Row.Options.UseFont = True
        Me.grdMixLoja.Appearance.Row.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.grdMixLoja.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdMixLoja.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdMixLoja.Appearance.SelectedRow.Options.UseFont = True
        Me.grdMixLoja.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdMixLoja.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.grdMixLoja.Appearance.VertLine.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.grdMixLoja.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixLoja.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.EvenRow.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixLoja.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdMixLoja.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdMixLoja.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdMixLoja.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.grdMixLoja.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdMixLoja.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grdMixLoja.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.grdMixLoja.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdMixLoja.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.grdMixLoja.AppearancePrint.GroupRow.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdMixLoja.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.grdMixLoja.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.grdMixLoja.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
        Me.grdMixLoja.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.AppearancePrint.Lines.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.Lines.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.grdMixLoja.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixLoja.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.grdMixLoja.AppearancePrint.OddRow.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixLoja.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdMixLoja.AppearancePrint.Preview.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdMixLoja.AppearancePrint.Row.Options.UseFont = True
        Me.grdMixLoja.AppearancePrint.Row.Options.UseTextOptions = True
        Me.grdMixLoja.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdMixLoja.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdMixLoja.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColPreço, Me.ColUnidade})
        Me.grdMixLoja.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.grdMixLoja.GridControl = Me.GridControlLoja
        Me.grdMixLoja.GroupCount = 2
        Me.grdMixLoja.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.grdMixLoja.GroupRowHeight = 0
        Me.grdMixLoja.Name = "grdMixLoja"
        Me.grdMixLoja.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdMixLoja.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdMixLoja.OptionsLayout.Columns.RemoveOldColumns = False
        Me.grdMixLoja.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdMixLoja.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdMixLoja.OptionsPrint.PrintDetails = True
        Me.grdMixLoja.OptionsPrint.PrintFilterInfo = True
        Me.grdMixLoja.OptionsPrint.PrintHorzLines = False
        Me.grdMixLoja.OptionsPrint.PrintPreview = True
        Me.grdMixLoja.OptionsView.ColumnAutoWidth = False
        Me.grdMixLoja.OptionsView.EnableAppearanceEvenRow = True
        Me.grdMixLoja.OptionsView.EnableAppearanceOddRow = True
        Me.grdMixLoja.OptionsView.ShowAutoFilterRow = True
        Me.grdMixLoja.OptionsView.ShowFooter = True
        Me.grdMixLoja.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdMixLoja.OptionsView.ShowIndicator = False
        Me.grdMixLoja.PaintStyleName = "MixedXP"
        Me.grdMixLoja.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.ColGrupo.OptionsColumn.AllowMove = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 20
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
        Me.ColSubgrupo.OptionsColumn.AllowMove = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 20
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowMove = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.ColPreço.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPreço.OptionsColumn.ReadOnly = True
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
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowMove = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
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
        Me.GridView3.GridControl = Me.GridControlLoja
        Me.GridView3.Name = "GridView3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtArea)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtModelo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtLoja)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtNmLoja)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(728, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "  Filtros"
        '
        'txtArea
        '
        Me.txtArea.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtArea.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtArea.Enabled = False
        Me.txtArea.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtArea.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea.ForeColor = System.Drawing.Color.Navy
        Me.txtArea.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtArea.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtArea.Location = New System.Drawing.Point(584, 32)
        Me.txtArea.MaxLength = 13
        Me.txtArea.MostrarMensagem = True
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(136, 20)
        Me.txtArea.TabIndex = 216
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(584, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 12)
        Me.Label2.TabIndex = 217
        Me.Label2.Text = "Área"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModelo
        '
        Me.txtModelo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtModelo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtModelo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtModelo.Enabled = False
        Me.txtModelo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtModelo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.ForeColor = System.Drawing.Color.Navy
        Me.txtModelo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtModelo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtModelo.Location = New System.Drawing.Point(432, 32)
        Me.txtModelo.MaxLength = 13
        Me.txtModelo.MostrarMensagem = True
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(144, 20)
        Me.txtModelo.TabIndex = 214
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(432, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 215
        Me.Label1.Text = "Modelo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoja
        '
        Me.txtLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.BackColor = System.Drawing.Color.White
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtLoja.Location = New System.Drawing.Point(8, 32)
        Me.txtLoja.MaxLength = 13
        Me.txtLoja.MostrarMensagem = True
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.Size = New System.Drawing.Size(72, 20)
        Me.txtLoja.TabIndex = 210
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(88, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 213
        Me.Label5.Text = "Nome"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNmLoja
        '
        Me.txtNmLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNmLoja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNmLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNmLoja.Enabled = False
        Me.txtNmLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNmLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNmLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNmLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNmLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNmLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNmLoja.Location = New System.Drawing.Point(88, 32)
        Me.txtNmLoja.MaxLength = 100
        Me.txtNmLoja.MostrarMensagem = True
        Me.txtNmLoja.Name = "txtNmLoja"
        Me.txtNmLoja.ReadOnly = True
        Me.txtNmLoja.Size = New System.Drawing.Size(336, 20)
        Me.txtNmLoja.TabIndex = 211
        Me.txtNmLoja.TabStop = False
        Me.txtNmLoja.Tag = "OBRIGATORIO"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 14)
        Me.Label6.TabIndex = 212
        Me.Label6.Text = "Nº Loja"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSerieECF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVerifica), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAutentica), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLicencaInstalada)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(153, 187, 234)
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuProcura
        '
        Me.btnMenuProcura.Caption = "Procurar"
        Me.btnMenuProcura.Id = 18
        Me.btnMenuProcura.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuProcura.Name = "btnMenuProcura"
        '
        'btnMenuSerieECF
        '
        Me.btnMenuSerieECF.Caption = "Capturar Serie do ECF"
        Me.btnMenuSerieECF.Id = 19
        Me.btnMenuSerieECF.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuSerieECF.Name = "btnMenuSerieECF"
        Me.btnMenuSerieECF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuVerifica
        '
        Me.btnMenuVerifica.Caption = "Verificar no Site"
        Me.btnMenuVerifica.Id = 20
        Me.btnMenuVerifica.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuVerifica.Name = "btnMenuVerifica"
        '
        'btnMenuAutentica
        '
        Me.btnMenuAutentica.Caption = "Autenticar"
        Me.btnMenuAutentica.Id = 21
        Me.btnMenuAutentica.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuAutentica.Name = "btnMenuAutentica"
        '
        'btnMenuLicencaInstalada
        '
        Me.btnMenuLicencaInstalada.Caption = "Licenças Instaladas"
        Me.btnMenuLicencaInstalada.Id = 22
        Me.btnMenuLicencaInstalada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuLicencaInstalada.Name = "btnMenuLicencaInstalada"
        '
        'btnFim
        '
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(762, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 477)
        '
        'BarManager1
        '
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageList1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem1, Me.BbMenuConsultar, Me.BbMenuLimparMix, Me.BbMenuReplicarMix, Me.BbMenuExcluirSelecao, Me.BbMenuCancelar, Me.BbMenuFim, Me.BbMenuAdd, Me.BbMenuAddGrupo, Me.BbMenuAddSubgrupo, Me.BbMenuAddProduto})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "&Operações"
        Me.BarSubItem1.Id = 0
        Me.BarSubItem1.ImageIndex = 0
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuConsultar), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuAdd), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuLimparMix), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuReplicarMix), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuExcluirSelecao), New DevExpress.XtraBars.LinkPersistInfo(Me.BbMenuCancelar)})
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem1.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(153, 187, 234)
        Me.BarSubItem1.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem1.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem1.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.BarSubItem1.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BbMenuConsultar
        '
        Me.BbMenuConsultar.Caption = "Consultar Loja"
        Me.BbMenuConsultar.Id = 18
        Me.BbMenuConsultar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BbMenuConsultar.Name = "BbMenuConsultar"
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
        'BbMenuLimparMix
        '
        Me.BbMenuLimparMix.Caption = "Ajustar ao Mix do Modelo"
        Me.BbMenuLimparMix.CloseSubMenuOnClick = False
        Me.BbMenuLimparMix.Id = 19
        Me.BbMenuLimparMix.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Postponed
        Me.BbMenuLimparMix.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.BbMenuLimparMix.Name = "BbMenuLimparMix"
        '
        'BbMenuReplicarMix
        '
        Me.BbMenuReplicarMix.Caption = "Replicar Mix"
        Me.BbMenuReplicarMix.Id = 20
        Me.BbMenuReplicarMix.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.BbMenuReplicarMix.Name = "BbMenuReplicarMix"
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
        Me.BbMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl1.Location = New System.Drawing.Point(762, 37)
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 477)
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
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Maroon
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(130, 232)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(503, 51)
        Me.lblAguarde.TabIndex = 500
        Me.lblAguarde.Text = "Aguarde, ajustando Mix..."
        Me.lblAguarde.Visible = False
        '
        'FRM_MIX_LOJA
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(762, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_MIX_LOJA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Mix Lojas"
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.GridControlLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMixLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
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
    Friend WithEvents txtArea As Controles.TextoNumerico
    Friend WithEvents txtModelo As Controles.TextoNumerico
    Friend WithEvents txtLoja As Controles.TextoNumerico
    Friend WithEvents txtNmLoja As Controles.TextoNumerico
    Friend WithEvents grdMixLoja As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuProcura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSerieECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVerifica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAutentica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLicencaInstalada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbMenuConsultar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAdd As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbMenuAddGrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAddSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuAddProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuLimparMix As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuReplicarMix As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuExcluirSelecao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlLoja As DevExpress.XtraGrid.GridControl
End Class
