<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Consulta_Remessa_Debito_Automatico
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents lblFiltro As System.Windows.Forms.Label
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
    Friend WithEvents btnReGerarArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridRemessas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRemessas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents btnProcurar As System.Windows.Forms.Button
    Friend WithEvents txtValorFiltro As Controles.TextoNumerico
    Friend WithEvents lblValorFiltro As System.Windows.Forms.Label
    Friend WithEvents cboFiltro As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblDataFim As System.Windows.Forms.Label
    Friend WithEvents deDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colNSA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataGeracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValorBruto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValorTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataVencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumeroDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConvenio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdBackupArquivoRemessa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents groupDadosRemessa As System.Windows.Forms.GroupBox

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Consulta_Remessa_Debito_Automatico))
        Me.lblFiltro = New System.Windows.Forms.Label()
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.gridRemessas = New DevExpress.XtraGrid.GridControl()
        Me.gvRemessas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNSA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataGeracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorBruto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataVencimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeroDocumento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConvenio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNomeConta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdBackupArquivoRemessa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupDadosRemessa = New System.Windows.Forms.GroupBox()
        Me.lblDataFim = New System.Windows.Forms.Label()
        Me.deDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.deDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.cboFiltro = New Stimulsoft.Controls.StiComboBox()
        Me.btnProcurar = New System.Windows.Forms.Button()
        Me.txtValorFiltro = New Controles.TextoNumerico()
        Me.lblValorFiltro = New System.Windows.Forms.Label()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnReGerarArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.panelDataGrid.SuspendLayout()
        CType(Me.gridRemessas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRemessas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDadosRemessa.SuspendLayout()
        CType(Me.deDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFiltro
        '
        Me.lblFiltro.BackColor = System.Drawing.Color.Transparent
        Me.lblFiltro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFiltro.Location = New System.Drawing.Point(16, 17)
        Me.lblFiltro.Name = "lblFiltro"
        Me.lblFiltro.Size = New System.Drawing.Size(195, 20)
        Me.lblFiltro.TabIndex = 222
        Me.lblFiltro.Text = "Selecione o tipo de busca:"
        Me.lblFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.gridRemessas)
        Me.panelDataGrid.Controls.Add(Me.groupDadosRemessa)
        Me.panelDataGrid.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panelDataGrid.Location = New System.Drawing.Point(0, 45)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(815, 494)
        Me.panelDataGrid.TabIndex = 0
        Me.panelDataGrid.TabStop = True
        '
        'gridRemessas
        '
        Me.gridRemessas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridRemessas.Location = New System.Drawing.Point(11, 92)
        Me.gridRemessas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridRemessas.MainView = Me.gvRemessas
        Me.gridRemessas.Name = "gridRemessas"
        Me.gridRemessas.Size = New System.Drawing.Size(795, 397)
        Me.gridRemessas.TabIndex = 5
        Me.gridRemessas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRemessas, Me.GridView7})
        '
        'gvRemessas
        '
        Me.gvRemessas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRemessas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvRemessas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvRemessas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.Empty.Options.UseBackColor = True
        Me.gvRemessas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRemessas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRemessas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.EvenRow.Options.UseFont = True
        Me.gvRemessas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRemessas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRemessas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRemessas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRemessas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRemessas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvRemessas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvRemessas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvRemessas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRemessas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRemessas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvRemessas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvRemessas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvRemessas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvRemessas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvRemessas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvRemessas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvRemessas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRemessas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvRemessas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRemessas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRemessas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRemessas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRemessas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.GroupRow.Options.UseFont = True
        Me.gvRemessas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRemessas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRemessas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRemessas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvRemessas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRemessas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvRemessas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvRemessas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRemessas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvRemessas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRemessas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvRemessas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRemessas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvRemessas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRemessas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRemessas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.OddRow.Options.UseFont = True
        Me.gvRemessas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRemessas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRemessas.Appearance.Preview.Options.UseBackColor = True
        Me.gvRemessas.Appearance.Preview.Options.UseForeColor = True
        Me.gvRemessas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRemessas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvRemessas.Appearance.Row.Options.UseBackColor = True
        Me.gvRemessas.Appearance.Row.Options.UseFont = True
        Me.gvRemessas.Appearance.Row.Options.UseForeColor = True
        Me.gvRemessas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvRemessas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvRemessas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvRemessas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvRemessas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvRemessas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRemessas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvRemessas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvRemessas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNSA, Me.colLoja, Me.colTipoTaxa, Me.colDataGeracao, Me.colValorBruto, Me.colValorTaxa, Me.colDataVencimento, Me.colNumeroDocumento, Me.colConvenio, Me.ColNomeConta, Me.colIdBackupArquivoRemessa})
        Me.gvRemessas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvRemessas.GridControl = Me.gridRemessas
        Me.gvRemessas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvRemessas.GroupRowHeight = 0
        Me.gvRemessas.Name = "gvRemessas"
        Me.gvRemessas.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvRemessas.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvRemessas.OptionsBehavior.Editable = False
        Me.gvRemessas.OptionsNavigation.UseTabKey = False
        Me.gvRemessas.OptionsPrint.PrintDetails = True
        Me.gvRemessas.OptionsPrint.PrintFilterInfo = True
        Me.gvRemessas.OptionsPrint.PrintPreview = True
        Me.gvRemessas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvRemessas.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvRemessas.OptionsSelection.MultiSelect = True
        Me.gvRemessas.OptionsView.EnableAppearanceOddRow = True
        Me.gvRemessas.OptionsView.ShowGroupPanel = False
        Me.gvRemessas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.gvRemessas.OptionsView.ShowIndicator = False
        Me.gvRemessas.PaintStyleName = "Style3D"
        '
        'colNSA
        '
        Me.colNSA.Caption = "NSA"
        Me.colNSA.FieldName = "NumeroSequenciaArquivo"
        Me.colNSA.Name = "colNSA"
        '
        'colLoja
        '
        Me.colLoja.Caption = "Loja"
        Me.colLoja.FieldName = "Loja"
        Me.colLoja.Name = "colLoja"
        Me.colLoja.Visible = True
        Me.colLoja.VisibleIndex = 0
        '
        'colTipoTaxa
        '
        Me.colTipoTaxa.Caption = "Tipo Taxa"
        Me.colTipoTaxa.FieldName = "TipoTaxa"
        Me.colTipoTaxa.Name = "colTipoTaxa"
        Me.colTipoTaxa.Visible = True
        Me.colTipoTaxa.VisibleIndex = 2
        '
        'colDataGeracao
        '
        Me.colDataGeracao.Caption = "Data Geração Arquivo"
        Me.colDataGeracao.FieldName = "DataGeracao"
        Me.colDataGeracao.Name = "colDataGeracao"
        Me.colDataGeracao.Visible = True
        Me.colDataGeracao.VisibleIndex = 1
        '
        'colValorBruto
        '
        Me.colValorBruto.Caption = "Valor Bruto"
        Me.colValorBruto.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorBruto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValorBruto.FieldName = "ValorBruto"
        Me.colValorBruto.Name = "colValorBruto"
        Me.colValorBruto.Visible = True
        Me.colValorBruto.VisibleIndex = 3
        '
        'colValorTaxa
        '
        Me.colValorTaxa.Caption = "Valor Taxa"
        Me.colValorTaxa.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorTaxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValorTaxa.FieldName = "ValorTaxa"
        Me.colValorTaxa.Name = "colValorTaxa"
        Me.colValorTaxa.Visible = True
        Me.colValorTaxa.VisibleIndex = 4
        '
        'colDataVencimento
        '
        Me.colDataVencimento.Caption = "Data Vencimento"
        Me.colDataVencimento.FieldName = "DataVencimento"
        Me.colDataVencimento.Name = "colDataVencimento"
        Me.colDataVencimento.Visible = True
        Me.colDataVencimento.VisibleIndex = 5
        '
        'colNumeroDocumento
        '
        Me.colNumeroDocumento.Caption = "Num. Documento"
        Me.colNumeroDocumento.FieldName = "NumeroDocumento"
        Me.colNumeroDocumento.Name = "colNumeroDocumento"
        Me.colNumeroDocumento.Visible = True
        Me.colNumeroDocumento.VisibleIndex = 6
        '
        'colConvenio
        '
        Me.colConvenio.Caption = "Convênio"
        Me.colConvenio.FieldName = "Convenio"
        Me.colConvenio.Name = "colConvenio"
        Me.colConvenio.Visible = True
        Me.colConvenio.VisibleIndex = 7
        '
        'ColNomeConta
        '
        Me.ColNomeConta.Caption = "Nome Conta"
        Me.ColNomeConta.FieldName = "NomeConta"
        Me.ColNomeConta.Name = "ColNomeConta"
        Me.ColNomeConta.Visible = True
        Me.ColNomeConta.VisibleIndex = 8
        '
        'colIdBackupArquivoRemessa
        '
        Me.colIdBackupArquivoRemessa.Caption = "IdBackupArquivoRemessa"
        Me.colIdBackupArquivoRemessa.FieldName = "IdBackupArquivoRemessa"
        Me.colIdBackupArquivoRemessa.Name = "colIdBackupArquivoRemessa"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.gridRemessas
        Me.GridView7.Name = "GridView7"
        '
        'groupDadosRemessa
        '
        Me.groupDadosRemessa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupDadosRemessa.Controls.Add(Me.lblDataFim)
        Me.groupDadosRemessa.Controls.Add(Me.deDataFim)
        Me.groupDadosRemessa.Controls.Add(Me.deDataInicio)
        Me.groupDadosRemessa.Controls.Add(Me.cboFiltro)
        Me.groupDadosRemessa.Controls.Add(Me.btnProcurar)
        Me.groupDadosRemessa.Controls.Add(Me.txtValorFiltro)
        Me.groupDadosRemessa.Controls.Add(Me.lblValorFiltro)
        Me.groupDadosRemessa.Controls.Add(Me.lblFiltro)
        Me.groupDadosRemessa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.groupDadosRemessa.Location = New System.Drawing.Point(11, 8)
        Me.groupDadosRemessa.Name = "groupDadosRemessa"
        Me.groupDadosRemessa.Size = New System.Drawing.Size(795, 78)
        Me.groupDadosRemessa.TabIndex = 0
        Me.groupDadosRemessa.TabStop = False
        Me.groupDadosRemessa.Text = "Dados Para Consulta"
        '
        'lblDataFim
        '
        Me.lblDataFim.BackColor = System.Drawing.Color.Transparent
        Me.lblDataFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim.Location = New System.Drawing.Point(448, 17)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(135, 20)
        Me.lblDataFim.TabIndex = 301
        Me.lblDataFim.Text = "Diretório Destino Remessa"
        Me.lblDataFim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDataFim.Visible = False
        '
        'deDataFim
        '
        Me.deDataFim.EditValue = New Date(2015, 2, 2, 0, 0, 0, 0)
        Me.deDataFim.EnterMoveNextControl = True
        Me.deDataFim.Location = New System.Drawing.Point(451, 40)
        Me.deDataFim.Name = "deDataFim"
        Me.deDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.deDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.deDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.deDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.deDataFim.Properties.Appearance.Options.UseFont = True
        Me.deDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.deDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.deDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.deDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.deDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.deDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.deDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.deDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.deDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.deDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.deDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.deDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.deDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDataFim.Properties.Mask.BeepOnError = True
        Me.deDataFim.Properties.ValidateOnEnterKey = True
        Me.deDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deDataFim.Size = New System.Drawing.Size(82, 20)
        Me.deDataFim.TabIndex = 300
        Me.deDataFim.Visible = False
        '
        'deDataInicio
        '
        Me.deDataInicio.EditValue = New Date(2015, 2, 2, 0, 0, 0, 0)
        Me.deDataInicio.EnterMoveNextControl = True
        Me.deDataInicio.Location = New System.Drawing.Point(290, 40)
        Me.deDataInicio.Name = "deDataInicio"
        Me.deDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.deDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.deDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.deDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.deDataInicio.Properties.Appearance.Options.UseFont = True
        Me.deDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.deDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.deDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.deDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.deDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.deDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.deDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.deDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.deDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.deDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.deDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.deDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.deDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDataInicio.Properties.Mask.BeepOnError = True
        Me.deDataInicio.Properties.ValidateOnEnterKey = True
        Me.deDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deDataInicio.Size = New System.Drawing.Size(83, 20)
        Me.deDataInicio.TabIndex = 299
        Me.deDataInicio.Visible = False
        '
        'cboFiltro
        '
        Me.cboFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFiltro.ForeColor = System.Drawing.Color.Navy
        Me.cboFiltro.Items.AddRange(New Object() {"NSA", "CÓDIGO CONVÊNIO", "LOJA", "PERÍODO"})
        Me.cboFiltro.Location = New System.Drawing.Point(19, 40)
        Me.cboFiltro.Name = "cboFiltro"
        Me.cboFiltro.Size = New System.Drawing.Size(265, 21)
        Me.cboFiltro.TabIndex = 298
        '
        'btnProcurar
        '
        Me.btnProcurar.Location = New System.Drawing.Point(714, 40)
        Me.btnProcurar.Name = "btnProcurar"
        Me.btnProcurar.Size = New System.Drawing.Size(75, 23)
        Me.btnProcurar.TabIndex = 296
        Me.btnProcurar.Text = "Procurar"
        Me.btnProcurar.UseVisualStyleBackColor = True
        '
        'txtValorFiltro
        '
        Me.txtValorFiltro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtValorFiltro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValorFiltro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtValorFiltro.Foco = Controles.TextoNumerico.TipoGotFocus.Nulo
        Me.txtValorFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorFiltro.ForeColor = System.Drawing.Color.Navy
        Me.txtValorFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NAO_DEFINIDO
        Me.txtValorFiltro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorFiltro.Location = New System.Drawing.Point(290, 40)
        Me.txtValorFiltro.MaxLength = 100
        Me.txtValorFiltro.MostrarMensagem = True
        Me.txtValorFiltro.Name = "txtValorFiltro"
        Me.txtValorFiltro.Size = New System.Drawing.Size(227, 20)
        Me.txtValorFiltro.TabIndex = 294
        Me.txtValorFiltro.Tag = ""
        '
        'lblValorFiltro
        '
        Me.lblValorFiltro.BackColor = System.Drawing.Color.Transparent
        Me.lblValorFiltro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorFiltro.Location = New System.Drawing.Point(287, 17)
        Me.lblValorFiltro.Name = "lblValorFiltro"
        Me.lblValorFiltro.Size = New System.Drawing.Size(135, 20)
        Me.lblValorFiltro.TabIndex = 295
        Me.lblValorFiltro.Text = "Diretório Destino Remessa"
        Me.lblValorFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnReGerarArquivo})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 40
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnReGerarArquivo)})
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
        'btnReGerarArquivo
        '
        Me.btnReGerarArquivo.Caption = "Gerar Apenas Arquivo"
        Me.btnReGerarArquivo.Id = 36
        Me.btnReGerarArquivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnReGerarArquivo.Name = "btnReGerarArquivo"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(815, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(815, 0)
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
        Me.barDockControlRight.Location = New System.Drawing.Point(815, 37)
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
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.lblRodaPe.Size = New System.Drawing.Size(815, 22)
        Me.lblRodaPe.TabIndex = 487
        Me.lblRodaPe.Text = "   F3 - Gerar Apenas Arquivo"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(815, 568)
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
        Me.Name = "FRM_Consulta_Remessa_Debito_Automatico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Remessa de Débito Automático"
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.gridRemessas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRemessas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDadosRemessa.ResumeLayout(False)
        Me.groupDadosRemessa.PerformLayout()
        CType(Me.deDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
