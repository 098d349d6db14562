<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Gera_Fatura_Royalty
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents gridFaturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFaturas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnMenuPesquisaLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuIncluirRegistro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimparTudo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents groupTaxa As System.Windows.Forms.GroupBox
    Friend WithEvents chkTaxaFranquia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dteDataVencimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkTaxaPropaganda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblDataVencimento As System.Windows.Forms.Label
    Friend WithEvents groupPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents lblAte As System.Windows.Forms.Label
    Friend WithEvents btnMenuExcluirRegistro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colValorBruto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValorTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodigoLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLojas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblMsgRegistrosNaoGerados As System.Windows.Forms.Label
    Friend WithEvents groupFiltro As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Gera_Fatura_Royalty))
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.gridFaturas = New DevExpress.XtraGrid.GridControl()
        Me.gvFaturas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorBruto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPeriodo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVencimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupFiltro = New System.Windows.Forms.GroupBox()
        Me.lblMsgRegistrosNaoGerados = New System.Windows.Forms.Label()
        Me.gridLojas = New DevExpress.XtraGrid.GridControl()
        Me.gvLojas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupTaxa = New System.Windows.Forms.GroupBox()
        Me.chkTaxaFranquia = New DevExpress.XtraEditors.CheckEdit()
        Me.dteDataVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.chkTaxaPropaganda = New DevExpress.XtraEditors.CheckEdit()
        Me.lblDataVencimento = New System.Windows.Forms.Label()
        Me.groupPeriodo = New System.Windows.Forms.GroupBox()
        Me.lblAte = New System.Windows.Forms.Label()
        Me.dteDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dteDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuPesquisaLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuIncluirRegistro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimparTudo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluirRegistro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.panelDataGrid.SuspendLayout()
        CType(Me.gridFaturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFaturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFiltro.SuspendLayout()
        CType(Me.gridLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTaxa.SuspendLayout()
        CType(Me.chkTaxaFranquia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataVencimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTaxaPropaganda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupPeriodo.SuspendLayout()
        CType(Me.dteDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.gridFaturas)
        Me.panelDataGrid.Controls.Add(Me.groupFiltro)
        Me.panelDataGrid.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panelDataGrid.Location = New System.Drawing.Point(0, 45)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(818, 494)
        Me.panelDataGrid.TabIndex = 0
        Me.panelDataGrid.TabStop = True
        '
        'gridFaturas
        '
        Me.gridFaturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridFaturas.Location = New System.Drawing.Point(11, 232)
        Me.gridFaturas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridFaturas.MainView = Me.gvFaturas
        Me.gridFaturas.Name = "gridFaturas"
        Me.gridFaturas.Size = New System.Drawing.Size(795, 249)
        Me.gridFaturas.TabIndex = 4
        Me.gridFaturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFaturas, Me.GridView7})
        '
        'gvFaturas
        '
        Me.gvFaturas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.Empty.Options.UseBackColor = True
        Me.gvFaturas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.EvenRow.Options.UseFont = True
        Me.gvFaturas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvFaturas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvFaturas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvFaturas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvFaturas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvFaturas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvFaturas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvFaturas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFaturas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseFont = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvFaturas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvFaturas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvFaturas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvFaturas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvFaturas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvFaturas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.OddRow.Options.UseFont = True
        Me.gvFaturas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvFaturas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvFaturas.Appearance.Preview.Options.UseBackColor = True
        Me.gvFaturas.Appearance.Preview.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFaturas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.Row.Options.UseBackColor = True
        Me.gvFaturas.Appearance.Row.Options.UseFont = True
        Me.gvFaturas.Appearance.Row.Options.UseForeColor = True
        Me.gvFaturas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvFaturas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvFaturas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvFaturas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvFaturas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvFaturas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUF, Me.colLoja, Me.colValorBruto, Me.colValorTaxa, Me.colTipoTaxa, Me.colPeriodo, Me.colVencimento, Me.CodigoLoja, Me.ID})
        Me.gvFaturas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvFaturas.GridControl = Me.gridFaturas
        Me.gvFaturas.GroupCount = 1
        Me.gvFaturas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.gvFaturas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvFaturas.GroupRowHeight = 0
        Me.gvFaturas.Name = "gvFaturas"
        Me.gvFaturas.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvFaturas.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvFaturas.OptionsBehavior.Editable = False
        Me.gvFaturas.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvFaturas.OptionsNavigation.UseTabKey = False
        Me.gvFaturas.OptionsPrint.PrintDetails = True
        Me.gvFaturas.OptionsPrint.PrintFilterInfo = True
        Me.gvFaturas.OptionsPrint.PrintPreview = True
        Me.gvFaturas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFaturas.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFaturas.OptionsSelection.MultiSelect = True
        Me.gvFaturas.OptionsView.EnableAppearanceOddRow = True
        Me.gvFaturas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFaturas.OptionsView.ShowIndicator = False
        Me.gvFaturas.PaintStyleName = "Style3D"
        Me.gvFaturas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colUF, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colUF
        '
        Me.colUF.Caption = "UF"
        Me.colUF.FieldName = "UF"
        Me.colUF.Name = "colUF"
        Me.colUF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colUF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colUF.OptionsColumn.ReadOnly = True
        Me.colUF.Visible = True
        Me.colUF.VisibleIndex = 4
        Me.colUF.Width = 25
        '
        'colLoja
        '
        Me.colLoja.Caption = "Loja"
        Me.colLoja.FieldName = "NomeLoja"
        Me.colLoja.Name = "colLoja"
        Me.colLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLoja.OptionsColumn.ReadOnly = True
        Me.colLoja.Visible = True
        Me.colLoja.VisibleIndex = 0
        Me.colLoja.Width = 300
        '
        'colValorBruto
        '
        Me.colValorBruto.AppearanceHeader.Options.UseTextOptions = True
        Me.colValorBruto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValorBruto.Caption = "Valor Bruto"
        Me.colValorBruto.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorBruto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colValorBruto.FieldName = "ValorBruto"
        Me.colValorBruto.Name = "colValorBruto"
        Me.colValorBruto.Visible = True
        Me.colValorBruto.VisibleIndex = 1
        Me.colValorBruto.Width = 90
        '
        'colValorTaxa
        '
        Me.colValorTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.colValorTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValorTaxa.Caption = "Valor Taxa"
        Me.colValorTaxa.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorTaxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colValorTaxa.FieldName = "ValorTaxa"
        Me.colValorTaxa.Name = "colValorTaxa"
        Me.colValorTaxa.Visible = True
        Me.colValorTaxa.VisibleIndex = 2
        Me.colValorTaxa.Width = 90
        '
        'colTipoTaxa
        '
        Me.colTipoTaxa.AppearanceCell.Options.UseTextOptions = True
        Me.colTipoTaxa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTipoTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.colTipoTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTipoTaxa.Caption = "Taxa"
        Me.colTipoTaxa.FieldName = "TipoTaxa"
        Me.colTipoTaxa.Name = "colTipoTaxa"
        Me.colTipoTaxa.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colTipoTaxa.Visible = True
        Me.colTipoTaxa.VisibleIndex = 3
        Me.colTipoTaxa.Width = 80
        '
        'colPeriodo
        '
        Me.colPeriodo.AppearanceCell.Options.UseTextOptions = True
        Me.colPeriodo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPeriodo.AppearanceHeader.Options.UseTextOptions = True
        Me.colPeriodo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPeriodo.Caption = "Período"
        Me.colPeriodo.FieldName = "Periodo"
        Me.colPeriodo.Name = "colPeriodo"
        Me.colPeriodo.Visible = True
        Me.colPeriodo.VisibleIndex = 4
        Me.colPeriodo.Width = 135
        '
        'colVencimento
        '
        Me.colVencimento.AppearanceCell.Options.UseTextOptions = True
        Me.colVencimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVencimento.AppearanceHeader.Options.UseTextOptions = True
        Me.colVencimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVencimento.Caption = "Vencimento"
        Me.colVencimento.FieldName = "DataVencimento"
        Me.colVencimento.Name = "colVencimento"
        Me.colVencimento.Visible = True
        Me.colVencimento.VisibleIndex = 5
        Me.colVencimento.Width = 98
        '
        'CodigoLoja
        '
        Me.CodigoLoja.Caption = "CodigoLoja"
        Me.CodigoLoja.FieldName = "CodigoLoja"
        Me.CodigoLoja.Name = "CodigoLoja"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.FieldName = "ID"
        Me.ID.Name = "ID"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.gridFaturas
        Me.GridView7.Name = "GridView7"
        '
        'groupFiltro
        '
        Me.groupFiltro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupFiltro.Controls.Add(Me.lblMsgRegistrosNaoGerados)
        Me.groupFiltro.Controls.Add(Me.gridLojas)
        Me.groupFiltro.Controls.Add(Me.groupTaxa)
        Me.groupFiltro.Controls.Add(Me.groupPeriodo)
        Me.groupFiltro.ForeColor = System.Drawing.Color.Black
        Me.groupFiltro.Location = New System.Drawing.Point(11, 8)
        Me.groupFiltro.Name = "groupFiltro"
        Me.groupFiltro.Size = New System.Drawing.Size(795, 218)
        Me.groupFiltro.TabIndex = 0
        Me.groupFiltro.TabStop = False
        Me.groupFiltro.Text = "Filtro"
        '
        'lblMsgRegistrosNaoGerados
        '
        Me.lblMsgRegistrosNaoGerados.BackColor = System.Drawing.Color.Transparent
        Me.lblMsgRegistrosNaoGerados.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgRegistrosNaoGerados.ForeColor = System.Drawing.Color.Red
        Me.lblMsgRegistrosNaoGerados.Location = New System.Drawing.Point(16, 195)
        Me.lblMsgRegistrosNaoGerados.Name = "lblMsgRegistrosNaoGerados"
        Me.lblMsgRegistrosNaoGerados.Size = New System.Drawing.Size(330, 20)
        Me.lblMsgRegistrosNaoGerados.TabIndex = 236
        Me.lblMsgRegistrosNaoGerados.Text = "* Não serão geradas faturas para os registros em vermelho."
        Me.lblMsgRegistrosNaoGerados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMsgRegistrosNaoGerados.Visible = False
        '
        'gridLojas
        '
        Me.gridLojas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridLojas.Location = New System.Drawing.Point(19, 14)
        Me.gridLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridLojas.MainView = Me.gvLojas
        Me.gridLojas.Name = "gridLojas"
        Me.gridLojas.Size = New System.Drawing.Size(514, 178)
        Me.gridLojas.TabIndex = 238
        Me.gridLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLojas, Me.GridView2})
        '
        'gvLojas
        '
        Me.gvLojas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvLojas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.Empty.Options.UseBackColor = True
        Me.gvLojas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.EvenRow.Options.UseFont = True
        Me.gvLojas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvLojas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvLojas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvLojas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvLojas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvLojas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupRow.Options.UseFont = True
        Me.gvLojas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvLojas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvLojas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvLojas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.OddRow.Options.UseFont = True
        Me.gvLojas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.Preview.Options.UseBackColor = True
        Me.gvLojas.Appearance.Preview.Options.UseForeColor = True
        Me.gvLojas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvLojas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.Row.Options.UseBackColor = True
        Me.gvLojas.Appearance.Row.Options.UseFont = True
        Me.gvLojas.Appearance.Row.Options.UseForeColor = True
        Me.gvLojas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvLojas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvLojas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvLojas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.gvLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvLojas.GridControl = Me.gridLojas
        Me.gvLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.gvLojas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvLojas.GroupRowHeight = 0
        Me.gvLojas.Name = "gvLojas"
        Me.gvLojas.OptionsBehavior.Editable = False
        Me.gvLojas.OptionsCustomization.AllowFilter = False
        Me.gvLojas.OptionsCustomization.AllowGroup = False
        Me.gvLojas.OptionsCustomization.AllowSort = False
        Me.gvLojas.OptionsDetail.ShowDetailTabs = False
        Me.gvLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvLojas.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.gvLojas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvLojas.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvLojas.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvLojas.OptionsView.ShowDetailButtons = False
        Me.gvLojas.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvLojas.OptionsView.ShowGroupPanel = False
        Me.gvLojas.OptionsView.ShowIndicator = False
        Me.gvLojas.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.[Default]
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Loja"
        Me.GridColumn1.FieldName = "NomeLoja"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 253
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "% Franquia"
        Me.GridColumn2.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn2.FieldName = "TaxaFranquia"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 90
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "% Propaganda"
        Me.GridColumn3.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn3.FieldName = "TaxaPropaganda"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 90
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "Último Fech."
        Me.GridColumn4.FieldName = "Fechamento"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 79
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridLojas
        Me.GridView2.Name = "GridView2"
        '
        'groupTaxa
        '
        Me.groupTaxa.Controls.Add(Me.chkTaxaFranquia)
        Me.groupTaxa.Controls.Add(Me.dteDataVencimento)
        Me.groupTaxa.Controls.Add(Me.chkTaxaPropaganda)
        Me.groupTaxa.Controls.Add(Me.lblDataVencimento)
        Me.groupTaxa.Location = New System.Drawing.Point(539, 111)
        Me.groupTaxa.Name = "groupTaxa"
        Me.groupTaxa.Size = New System.Drawing.Size(238, 81)
        Me.groupTaxa.TabIndex = 237
        Me.groupTaxa.TabStop = False
        Me.groupTaxa.Text = "Taxa e vencimento"
        '
        'chkTaxaFranquia
        '
        Me.chkTaxaFranquia.Location = New System.Drawing.Point(122, 25)
        Me.chkTaxaFranquia.Name = "chkTaxaFranquia"
        Me.chkTaxaFranquia.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxaFranquia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTaxaFranquia.Properties.Appearance.Options.UseFont = True
        Me.chkTaxaFranquia.Properties.Appearance.Options.UseForeColor = True
        Me.chkTaxaFranquia.Properties.Caption = "Taxa Franquia"
        Me.chkTaxaFranquia.Size = New System.Drawing.Size(112, 19)
        Me.chkTaxaFranquia.TabIndex = 234
        '
        'dteDataVencimento
        '
        Me.dteDataVencimento.EditValue = New Date(2014, 2, 20, 0, 0, 0, 0)
        Me.dteDataVencimento.EnterMoveNextControl = True
        Me.dteDataVencimento.Location = New System.Drawing.Point(9, 47)
        Me.dteDataVencimento.Name = "dteDataVencimento"
        Me.dteDataVencimento.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDataVencimento.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.dteDataVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataVencimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.dteDataVencimento.Properties.Appearance.Options.UseBorderColor = True
        Me.dteDataVencimento.Properties.Appearance.Options.UseFont = True
        Me.dteDataVencimento.Properties.Appearance.Options.UseForeColor = True
        Me.dteDataVencimento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.dteDataVencimento.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.dteDataVencimento.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataVencimento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.dteDataVencimento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteDataVencimento.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dteDataVencimento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dteDataVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.dteDataVencimento.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.dteDataVencimento.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.dteDataVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dteDataVencimento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dteDataVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataVencimento.Properties.Mask.BeepOnError = True
        Me.dteDataVencimento.Properties.ValidateOnEnterKey = True
        Me.dteDataVencimento.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDataVencimento.Size = New System.Drawing.Size(80, 20)
        Me.dteDataVencimento.TabIndex = 232
        '
        'chkTaxaPropaganda
        '
        Me.chkTaxaPropaganda.Location = New System.Drawing.Point(122, 50)
        Me.chkTaxaPropaganda.Name = "chkTaxaPropaganda"
        Me.chkTaxaPropaganda.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxaPropaganda.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTaxaPropaganda.Properties.Appearance.Options.UseFont = True
        Me.chkTaxaPropaganda.Properties.Appearance.Options.UseForeColor = True
        Me.chkTaxaPropaganda.Properties.Caption = "Taxa Propaganda"
        Me.chkTaxaPropaganda.Size = New System.Drawing.Size(112, 19)
        Me.chkTaxaPropaganda.TabIndex = 235
        '
        'lblDataVencimento
        '
        Me.lblDataVencimento.BackColor = System.Drawing.Color.Transparent
        Me.lblDataVencimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVencimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataVencimento.Location = New System.Drawing.Point(6, 24)
        Me.lblDataVencimento.Name = "lblDataVencimento"
        Me.lblDataVencimento.Size = New System.Drawing.Size(104, 20)
        Me.lblDataVencimento.TabIndex = 233
        Me.lblDataVencimento.Text = "Data Vencimento"
        Me.lblDataVencimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'groupPeriodo
        '
        Me.groupPeriodo.Controls.Add(Me.lblAte)
        Me.groupPeriodo.Controls.Add(Me.dteDataInicio)
        Me.groupPeriodo.Controls.Add(Me.dteDataFim)
        Me.groupPeriodo.Location = New System.Drawing.Point(539, 45)
        Me.groupPeriodo.Name = "groupPeriodo"
        Me.groupPeriodo.Size = New System.Drawing.Size(200, 47)
        Me.groupPeriodo.TabIndex = 236
        Me.groupPeriodo.TabStop = False
        Me.groupPeriodo.Text = "Período"
        '
        'lblAte
        '
        Me.lblAte.BackColor = System.Drawing.Color.Transparent
        Me.lblAte.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAte.Location = New System.Drawing.Point(90, 20)
        Me.lblAte.Name = "lblAte"
        Me.lblAte.Size = New System.Drawing.Size(26, 20)
        Me.lblAte.TabIndex = 237
        Me.lblAte.Text = "até"
        Me.lblAte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dteDataInicio
        '
        Me.dteDataInicio.EditValue = New Date(2014, 2, 20, 0, 0, 0, 0)
        Me.dteDataInicio.EnterMoveNextControl = True
        Me.dteDataInicio.Location = New System.Drawing.Point(6, 20)
        Me.dteDataInicio.Name = "dteDataInicio"
        Me.dteDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.dteDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.dteDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.dteDataInicio.Properties.Appearance.Options.UseFont = True
        Me.dteDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.dteDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.dteDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.dteDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.dteDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dteDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dteDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.dteDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.dteDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.dteDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dteDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dteDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataInicio.Properties.Mask.BeepOnError = True
        Me.dteDataInicio.Properties.ValidateOnEnterKey = True
        Me.dteDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDataInicio.Size = New System.Drawing.Size(80, 20)
        Me.dteDataInicio.TabIndex = 223
        '
        'dteDataFim
        '
        Me.dteDataFim.EditValue = New Date(2014, 2, 20, 0, 0, 0, 0)
        Me.dteDataFim.EnterMoveNextControl = True
        Me.dteDataFim.Location = New System.Drawing.Point(114, 20)
        Me.dteDataFim.Name = "dteDataFim"
        Me.dteDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.dteDataFim.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.dteDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.dteDataFim.Properties.Appearance.Options.UseFont = True
        Me.dteDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.dteDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.dteDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.dteDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.dteDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dteDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.dteDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.dteDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.dteDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.dteDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dteDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.dteDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataFim.Properties.Mask.BeepOnError = True
        Me.dteDataFim.Properties.ValidateOnEnterKey = True
        Me.dteDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDataFim.Size = New System.Drawing.Size(80, 20)
        Me.dteDataFim.TabIndex = 224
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuPesquisaLoja, Me.btnMenuIncluirRegistro, Me.btnMenuLimparTudo, Me.btnMenuExcluirRegistro})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 39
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
        Me.cboMenuOperacoes.ImageIndex = 2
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPesquisaLoja), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuIncluirRegistro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimparTudo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluirRegistro)})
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
        'btnMenuPesquisaLoja
        '
        Me.btnMenuPesquisaLoja.Caption = "Pesquisar (Loja)"
        Me.btnMenuPesquisaLoja.Id = 35
        Me.btnMenuPesquisaLoja.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuPesquisaLoja.Name = "btnMenuPesquisaLoja"
        '
        'btnMenuIncluirRegistro
        '
        Me.btnMenuIncluirRegistro.Caption = "Gerar Fatura"
        Me.btnMenuIncluirRegistro.Id = 36
        Me.btnMenuIncluirRegistro.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuIncluirRegistro.Name = "btnMenuIncluirRegistro"
        '
        'btnMenuLimparTudo
        '
        Me.btnMenuLimparTudo.Caption = "Limpar Tudo"
        Me.btnMenuLimparTudo.Id = 37
        Me.btnMenuLimparTudo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuLimparTudo.Name = "btnMenuLimparTudo"
        '
        'btnMenuExcluirRegistro
        '
        Me.btnMenuExcluirRegistro.Caption = "Excluir Fatura"
        Me.btnMenuExcluirRegistro.Id = 38
        Me.btnMenuExcluirRegistro.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuExcluirRegistro.Name = "btnMenuExcluirRegistro"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(818, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(818, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(818, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 545)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(818, 22)
        Me.lblRodaPe.TabIndex = 487
        Me.lblRodaPe.Text = "    F2 - Pesquisar (Loja)   |   F3 - Gerar Fatura    |   F4 - Limpar Tudo   |   Del" & _
            "ete - Excluir Fatura"
        '
        'FRM_Gera_Fatura_Royalty
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(818, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Gera_Fatura_Royalty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerar Fatura Royalty"
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.gridFaturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFaturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFiltro.ResumeLayout(False)
        CType(Me.gridLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTaxa.ResumeLayout(False)
        CType(Me.chkTaxaFranquia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataVencimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTaxaPropaganda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupPeriodo.ResumeLayout(False)
        CType(Me.dteDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
