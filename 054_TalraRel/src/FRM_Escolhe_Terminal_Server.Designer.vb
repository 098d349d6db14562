<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Escolhe_Terminal_Server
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Escolhe_Terminal_Server))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_Terminal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Office = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_BalcaoNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_BalcaoECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_MesaNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_MesaECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CartaoNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CartaoECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_EntregaNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_EntregaECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TouchNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TouchECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Portaria = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TerminalLancamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Fidelidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_NFe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Monitoramento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblRodaPe = New System.Windows.Forms.Label()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnContinuar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GridControlLojas)
        Me.PanelControl1.Controls.Add(Me.progressBarControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(826, 376)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.Location = New System.Drawing.Point(12, 10)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3, Me.RepositoryItemCheckEdit1})
        Me.GridControlLojas.Size = New System.Drawing.Size(802, 356)
        Me.GridControlLojas.TabIndex = 73
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView5.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Terminal, Me.Col_Office, Me.Col_BalcaoNFD, Me.Col_BalcaoECF, Me.Col_MesaNFD, Me.Col_MesaECF, Me.Col_CartaoNFD, Me.Col_CartaoECF, Me.Col_EntregaNFD, Me.Col_EntregaECF, Me.Col_TouchNFD, Me.Col_TouchECF, Me.Col_Portaria, Me.Col_TerminalLancamento, Me.Col_Fidelidade, Me.Col_NFe, Me.Col_Monitoramento})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Terminais Cadastrados"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Terminal, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Terminal
        '
        Me.Col_Terminal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Terminal.AppearanceCell.Options.UseForeColor = True
        Me.Col_Terminal.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Terminal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Terminal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Terminal.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Terminal.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Terminal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Terminal.Caption = "Terminal"
        Me.Col_Terminal.FieldName = "Terminal"
        Me.Col_Terminal.Name = "Col_Terminal"
        Me.Col_Terminal.OptionsColumn.AllowEdit = False
        Me.Col_Terminal.OptionsColumn.AllowFocus = False
        Me.Col_Terminal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Terminal.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Terminal.OptionsColumn.AllowMove = False
        Me.Col_Terminal.OptionsColumn.AllowSize = False
        Me.Col_Terminal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Terminal.OptionsColumn.FixedWidth = True
        Me.Col_Terminal.OptionsColumn.ReadOnly = True
        Me.Col_Terminal.OptionsFilter.AllowAutoFilter = False
        Me.Col_Terminal.OptionsFilter.AllowFilter = False
        Me.Col_Terminal.Visible = True
        Me.Col_Terminal.VisibleIndex = 0
        Me.Col_Terminal.Width = 67
        '
        'Col_Office
        '
        Me.Col_Office.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Office.AppearanceCell.Options.UseForeColor = True
        Me.Col_Office.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Office.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Office.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Office.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Office.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Office.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Office.Caption = "Office"
        Me.Col_Office.FieldName = "Office 2"
        Me.Col_Office.Name = "Col_Office"
        Me.Col_Office.OptionsColumn.AllowEdit = False
        Me.Col_Office.OptionsColumn.AllowFocus = False
        Me.Col_Office.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Office.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Office.OptionsColumn.AllowMove = False
        Me.Col_Office.OptionsColumn.AllowSize = False
        Me.Col_Office.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Office.OptionsColumn.FixedWidth = True
        Me.Col_Office.OptionsColumn.ReadOnly = True
        Me.Col_Office.OptionsFilter.AllowAutoFilter = False
        Me.Col_Office.OptionsFilter.AllowFilter = False
        Me.Col_Office.Visible = True
        Me.Col_Office.VisibleIndex = 1
        Me.Col_Office.Width = 45
        '
        'Col_BalcaoNFD
        '
        Me.Col_BalcaoNFD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_BalcaoNFD.AppearanceCell.Options.UseForeColor = True
        Me.Col_BalcaoNFD.AppearanceCell.Options.UseTextOptions = True
        Me.Col_BalcaoNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_BalcaoNFD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_BalcaoNFD.AppearanceHeader.Options.UseForeColor = True
        Me.Col_BalcaoNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_BalcaoNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_BalcaoNFD.Caption = "Balcão NFD"
        Me.Col_BalcaoNFD.FieldName = "Balcão NFD"
        Me.Col_BalcaoNFD.Name = "Col_BalcaoNFD"
        Me.Col_BalcaoNFD.OptionsColumn.AllowEdit = False
        Me.Col_BalcaoNFD.OptionsColumn.AllowFocus = False
        Me.Col_BalcaoNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoNFD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoNFD.OptionsColumn.AllowMove = False
        Me.Col_BalcaoNFD.OptionsColumn.AllowSize = False
        Me.Col_BalcaoNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoNFD.OptionsColumn.FixedWidth = True
        Me.Col_BalcaoNFD.OptionsColumn.ReadOnly = True
        Me.Col_BalcaoNFD.OptionsFilter.AllowAutoFilter = False
        Me.Col_BalcaoNFD.OptionsFilter.AllowFilter = False
        Me.Col_BalcaoNFD.Visible = True
        Me.Col_BalcaoNFD.VisibleIndex = 2
        Me.Col_BalcaoNFD.Width = 63
        '
        'Col_BalcaoECF
        '
        Me.Col_BalcaoECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_BalcaoECF.AppearanceCell.Options.UseForeColor = True
        Me.Col_BalcaoECF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_BalcaoECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_BalcaoECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_BalcaoECF.AppearanceHeader.Options.UseForeColor = True
        Me.Col_BalcaoECF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_BalcaoECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_BalcaoECF.Caption = "Balcão ECF"
        Me.Col_BalcaoECF.FieldName = "Balcão ECF"
        Me.Col_BalcaoECF.Name = "Col_BalcaoECF"
        Me.Col_BalcaoECF.OptionsColumn.AllowEdit = False
        Me.Col_BalcaoECF.OptionsColumn.AllowFocus = False
        Me.Col_BalcaoECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoECF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoECF.OptionsColumn.AllowMove = False
        Me.Col_BalcaoECF.OptionsColumn.AllowSize = False
        Me.Col_BalcaoECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_BalcaoECF.OptionsColumn.FixedWidth = True
        Me.Col_BalcaoECF.OptionsColumn.ReadOnly = True
        Me.Col_BalcaoECF.OptionsFilter.AllowAutoFilter = False
        Me.Col_BalcaoECF.OptionsFilter.AllowFilter = False
        Me.Col_BalcaoECF.Visible = True
        Me.Col_BalcaoECF.VisibleIndex = 3
        Me.Col_BalcaoECF.Width = 61
        '
        'Col_MesaNFD
        '
        Me.Col_MesaNFD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_MesaNFD.AppearanceCell.Options.UseForeColor = True
        Me.Col_MesaNFD.AppearanceCell.Options.UseTextOptions = True
        Me.Col_MesaNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_MesaNFD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_MesaNFD.AppearanceHeader.Options.UseForeColor = True
        Me.Col_MesaNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_MesaNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_MesaNFD.Caption = "Mesa NFD"
        Me.Col_MesaNFD.FieldName = "Mesa NFD"
        Me.Col_MesaNFD.Name = "Col_MesaNFD"
        Me.Col_MesaNFD.OptionsColumn.AllowEdit = False
        Me.Col_MesaNFD.OptionsColumn.AllowFocus = False
        Me.Col_MesaNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaNFD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaNFD.OptionsColumn.AllowMove = False
        Me.Col_MesaNFD.OptionsColumn.AllowSize = False
        Me.Col_MesaNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaNFD.OptionsColumn.FixedWidth = True
        Me.Col_MesaNFD.OptionsColumn.ReadOnly = True
        Me.Col_MesaNFD.OptionsFilter.AllowAutoFilter = False
        Me.Col_MesaNFD.OptionsFilter.AllowFilter = False
        Me.Col_MesaNFD.Visible = True
        Me.Col_MesaNFD.VisibleIndex = 4
        Me.Col_MesaNFD.Width = 58
        '
        'Col_MesaECF
        '
        Me.Col_MesaECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_MesaECF.AppearanceCell.Options.UseForeColor = True
        Me.Col_MesaECF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_MesaECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_MesaECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_MesaECF.AppearanceHeader.Options.UseForeColor = True
        Me.Col_MesaECF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_MesaECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_MesaECF.Caption = "Mesa ECF"
        Me.Col_MesaECF.FieldName = "Mesa ECF"
        Me.Col_MesaECF.Name = "Col_MesaECF"
        Me.Col_MesaECF.OptionsColumn.AllowEdit = False
        Me.Col_MesaECF.OptionsColumn.AllowFocus = False
        Me.Col_MesaECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaECF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaECF.OptionsColumn.AllowMove = False
        Me.Col_MesaECF.OptionsColumn.AllowSize = False
        Me.Col_MesaECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_MesaECF.OptionsColumn.FixedWidth = True
        Me.Col_MesaECF.OptionsColumn.ReadOnly = True
        Me.Col_MesaECF.OptionsFilter.AllowAutoFilter = False
        Me.Col_MesaECF.OptionsFilter.AllowFilter = False
        Me.Col_MesaECF.Visible = True
        Me.Col_MesaECF.VisibleIndex = 5
        Me.Col_MesaECF.Width = 57
        '
        'Col_CartaoNFD
        '
        Me.Col_CartaoNFD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_CartaoNFD.AppearanceCell.Options.UseForeColor = True
        Me.Col_CartaoNFD.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CartaoNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_CartaoNFD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_CartaoNFD.AppearanceHeader.Options.UseForeColor = True
        Me.Col_CartaoNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CartaoNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_CartaoNFD.Caption = "Cartão NFD"
        Me.Col_CartaoNFD.FieldName = "Cartão NFD"
        Me.Col_CartaoNFD.Name = "Col_CartaoNFD"
        Me.Col_CartaoNFD.OptionsColumn.AllowEdit = False
        Me.Col_CartaoNFD.OptionsColumn.AllowFocus = False
        Me.Col_CartaoNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoNFD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoNFD.OptionsColumn.AllowMove = False
        Me.Col_CartaoNFD.OptionsColumn.AllowSize = False
        Me.Col_CartaoNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoNFD.OptionsColumn.FixedWidth = True
        Me.Col_CartaoNFD.OptionsColumn.ReadOnly = True
        Me.Col_CartaoNFD.OptionsFilter.AllowAutoFilter = False
        Me.Col_CartaoNFD.OptionsFilter.AllowFilter = False
        Me.Col_CartaoNFD.Visible = True
        Me.Col_CartaoNFD.VisibleIndex = 6
        Me.Col_CartaoNFD.Width = 66
        '
        'Col_CartaoECF
        '
        Me.Col_CartaoECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_CartaoECF.AppearanceCell.Options.UseForeColor = True
        Me.Col_CartaoECF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CartaoECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_CartaoECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_CartaoECF.AppearanceHeader.Options.UseForeColor = True
        Me.Col_CartaoECF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CartaoECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_CartaoECF.Caption = "Cartão ECF"
        Me.Col_CartaoECF.FieldName = "Cartão ECF"
        Me.Col_CartaoECF.Name = "Col_CartaoECF"
        Me.Col_CartaoECF.OptionsColumn.AllowEdit = False
        Me.Col_CartaoECF.OptionsColumn.AllowFocus = False
        Me.Col_CartaoECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoECF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoECF.OptionsColumn.AllowMove = False
        Me.Col_CartaoECF.OptionsColumn.AllowSize = False
        Me.Col_CartaoECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CartaoECF.OptionsColumn.FixedWidth = True
        Me.Col_CartaoECF.OptionsColumn.ReadOnly = True
        Me.Col_CartaoECF.OptionsFilter.AllowAutoFilter = False
        Me.Col_CartaoECF.OptionsFilter.AllowFilter = False
        Me.Col_CartaoECF.Visible = True
        Me.Col_CartaoECF.VisibleIndex = 8
        Me.Col_CartaoECF.Width = 65
        '
        'Col_EntregaNFD
        '
        Me.Col_EntregaNFD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_EntregaNFD.AppearanceCell.Options.UseForeColor = True
        Me.Col_EntregaNFD.AppearanceCell.Options.UseTextOptions = True
        Me.Col_EntregaNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_EntregaNFD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_EntregaNFD.AppearanceHeader.Options.UseForeColor = True
        Me.Col_EntregaNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_EntregaNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_EntregaNFD.Caption = "Entrega NFD"
        Me.Col_EntregaNFD.FieldName = "Entega NFD"
        Me.Col_EntregaNFD.Name = "Col_EntregaNFD"
        Me.Col_EntregaNFD.OptionsColumn.AllowEdit = False
        Me.Col_EntregaNFD.OptionsColumn.AllowFocus = False
        Me.Col_EntregaNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaNFD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaNFD.OptionsColumn.AllowMove = False
        Me.Col_EntregaNFD.OptionsColumn.AllowSize = False
        Me.Col_EntregaNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaNFD.OptionsColumn.FixedWidth = True
        Me.Col_EntregaNFD.OptionsColumn.ReadOnly = True
        Me.Col_EntregaNFD.OptionsFilter.AllowAutoFilter = False
        Me.Col_EntregaNFD.OptionsFilter.AllowFilter = False
        Me.Col_EntregaNFD.Visible = True
        Me.Col_EntregaNFD.VisibleIndex = 7
        Me.Col_EntregaNFD.Width = 71
        '
        'Col_EntregaECF
        '
        Me.Col_EntregaECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_EntregaECF.AppearanceCell.Options.UseForeColor = True
        Me.Col_EntregaECF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_EntregaECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_EntregaECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_EntregaECF.AppearanceHeader.Options.UseForeColor = True
        Me.Col_EntregaECF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_EntregaECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_EntregaECF.Caption = "Entrega ECF"
        Me.Col_EntregaECF.FieldName = "Entrega ECF"
        Me.Col_EntregaECF.Name = "Col_EntregaECF"
        Me.Col_EntregaECF.OptionsColumn.AllowEdit = False
        Me.Col_EntregaECF.OptionsColumn.AllowFocus = False
        Me.Col_EntregaECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaECF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaECF.OptionsColumn.AllowMove = False
        Me.Col_EntregaECF.OptionsColumn.AllowSize = False
        Me.Col_EntregaECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_EntregaECF.OptionsColumn.FixedWidth = True
        Me.Col_EntregaECF.OptionsColumn.ReadOnly = True
        Me.Col_EntregaECF.OptionsFilter.AllowAutoFilter = False
        Me.Col_EntregaECF.OptionsFilter.AllowFilter = False
        Me.Col_EntregaECF.Visible = True
        Me.Col_EntregaECF.VisibleIndex = 9
        Me.Col_EntregaECF.Width = 70
        '
        'Col_TouchNFD
        '
        Me.Col_TouchNFD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_TouchNFD.AppearanceCell.Options.UseForeColor = True
        Me.Col_TouchNFD.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TouchNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TouchNFD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_TouchNFD.AppearanceHeader.Options.UseForeColor = True
        Me.Col_TouchNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TouchNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TouchNFD.Caption = "Touch NFD"
        Me.Col_TouchNFD.FieldName = "Touch NFD"
        Me.Col_TouchNFD.Name = "Col_TouchNFD"
        Me.Col_TouchNFD.OptionsColumn.AllowEdit = False
        Me.Col_TouchNFD.OptionsColumn.AllowFocus = False
        Me.Col_TouchNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchNFD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchNFD.OptionsColumn.AllowMove = False
        Me.Col_TouchNFD.OptionsColumn.AllowSize = False
        Me.Col_TouchNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchNFD.OptionsColumn.FixedWidth = True
        Me.Col_TouchNFD.OptionsColumn.ReadOnly = True
        Me.Col_TouchNFD.OptionsFilter.AllowAutoFilter = False
        Me.Col_TouchNFD.OptionsFilter.AllowFilter = False
        Me.Col_TouchNFD.Visible = True
        Me.Col_TouchNFD.VisibleIndex = 10
        Me.Col_TouchNFD.Width = 62
        '
        'Col_TouchECF
        '
        Me.Col_TouchECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_TouchECF.AppearanceCell.Options.UseForeColor = True
        Me.Col_TouchECF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TouchECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TouchECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_TouchECF.AppearanceHeader.Options.UseForeColor = True
        Me.Col_TouchECF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TouchECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TouchECF.Caption = "Touch ECF"
        Me.Col_TouchECF.FieldName = "Touch ECF"
        Me.Col_TouchECF.Name = "Col_TouchECF"
        Me.Col_TouchECF.OptionsColumn.AllowEdit = False
        Me.Col_TouchECF.OptionsColumn.AllowFocus = False
        Me.Col_TouchECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchECF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchECF.OptionsColumn.AllowMove = False
        Me.Col_TouchECF.OptionsColumn.AllowSize = False
        Me.Col_TouchECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TouchECF.OptionsColumn.FixedWidth = True
        Me.Col_TouchECF.OptionsColumn.ReadOnly = True
        Me.Col_TouchECF.OptionsFilter.AllowAutoFilter = False
        Me.Col_TouchECF.OptionsFilter.AllowFilter = False
        Me.Col_TouchECF.Visible = True
        Me.Col_TouchECF.VisibleIndex = 11
        Me.Col_TouchECF.Width = 61
        '
        'Col_Portaria
        '
        Me.Col_Portaria.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Portaria.AppearanceCell.Options.UseForeColor = True
        Me.Col_Portaria.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Portaria.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Portaria.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Portaria.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Portaria.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Portaria.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Portaria.Caption = "Portaria"
        Me.Col_Portaria.FieldName = "Portaria"
        Me.Col_Portaria.Name = "Col_Portaria"
        Me.Col_Portaria.OptionsColumn.AllowEdit = False
        Me.Col_Portaria.OptionsColumn.AllowFocus = False
        Me.Col_Portaria.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Portaria.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Portaria.OptionsColumn.AllowMove = False
        Me.Col_Portaria.OptionsColumn.AllowSize = False
        Me.Col_Portaria.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Portaria.OptionsColumn.FixedWidth = True
        Me.Col_Portaria.OptionsColumn.ReadOnly = True
        Me.Col_Portaria.OptionsFilter.AllowAutoFilter = False
        Me.Col_Portaria.OptionsFilter.AllowFilter = False
        Me.Col_Portaria.Visible = True
        Me.Col_Portaria.VisibleIndex = 12
        Me.Col_Portaria.Width = 54
        '
        'Col_TerminalLancamento
        '
        Me.Col_TerminalLancamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_TerminalLancamento.AppearanceCell.Options.UseForeColor = True
        Me.Col_TerminalLancamento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TerminalLancamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TerminalLancamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_TerminalLancamento.AppearanceHeader.Options.UseForeColor = True
        Me.Col_TerminalLancamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TerminalLancamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_TerminalLancamento.Caption = "T. Lçto"
        Me.Col_TerminalLancamento.FieldName = "Terminal de Lançamento"
        Me.Col_TerminalLancamento.Name = "Col_TerminalLancamento"
        Me.Col_TerminalLancamento.OptionsColumn.AllowEdit = False
        Me.Col_TerminalLancamento.OptionsColumn.AllowFocus = False
        Me.Col_TerminalLancamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TerminalLancamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TerminalLancamento.OptionsColumn.AllowMove = False
        Me.Col_TerminalLancamento.OptionsColumn.AllowSize = False
        Me.Col_TerminalLancamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_TerminalLancamento.OptionsColumn.FixedWidth = True
        Me.Col_TerminalLancamento.OptionsColumn.ReadOnly = True
        Me.Col_TerminalLancamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_TerminalLancamento.OptionsFilter.AllowFilter = False
        Me.Col_TerminalLancamento.Visible = True
        Me.Col_TerminalLancamento.VisibleIndex = 13
        Me.Col_TerminalLancamento.Width = 54
        '
        'Col_Fidelidade
        '
        Me.Col_Fidelidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Fidelidade.AppearanceCell.Options.UseForeColor = True
        Me.Col_Fidelidade.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Fidelidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Fidelidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Fidelidade.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Fidelidade.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Fidelidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Fidelidade.Caption = "Fidelidade"
        Me.Col_Fidelidade.FieldName = "Fidelidade"
        Me.Col_Fidelidade.Name = "Col_Fidelidade"
        Me.Col_Fidelidade.OptionsColumn.AllowEdit = False
        Me.Col_Fidelidade.OptionsColumn.AllowFocus = False
        Me.Col_Fidelidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fidelidade.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fidelidade.OptionsColumn.AllowMove = False
        Me.Col_Fidelidade.OptionsColumn.AllowSize = False
        Me.Col_Fidelidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fidelidade.OptionsColumn.FixedWidth = True
        Me.Col_Fidelidade.OptionsColumn.ReadOnly = True
        Me.Col_Fidelidade.OptionsFilter.AllowAutoFilter = False
        Me.Col_Fidelidade.OptionsFilter.AllowFilter = False
        Me.Col_Fidelidade.Visible = True
        Me.Col_Fidelidade.VisibleIndex = 14
        Me.Col_Fidelidade.Width = 71
        '
        'Col_NFe
        '
        Me.Col_NFe.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_NFe.AppearanceCell.Options.UseForeColor = True
        Me.Col_NFe.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NFe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_NFe.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_NFe.AppearanceHeader.Options.UseForeColor = True
        Me.Col_NFe.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NFe.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_NFe.Caption = "NFe"
        Me.Col_NFe.FieldName = "NFe"
        Me.Col_NFe.Name = "Col_NFe"
        Me.Col_NFe.OptionsColumn.AllowEdit = False
        Me.Col_NFe.OptionsColumn.AllowFocus = False
        Me.Col_NFe.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NFe.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NFe.OptionsColumn.AllowMove = False
        Me.Col_NFe.OptionsColumn.AllowSize = False
        Me.Col_NFe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NFe.OptionsColumn.FixedWidth = True
        Me.Col_NFe.OptionsColumn.ReadOnly = True
        Me.Col_NFe.OptionsFilter.AllowAutoFilter = False
        Me.Col_NFe.OptionsFilter.AllowFilter = False
        Me.Col_NFe.Visible = True
        Me.Col_NFe.VisibleIndex = 15
        Me.Col_NFe.Width = 46
        '
        'Col_Monitoramento
        '
        Me.Col_Monitoramento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Monitoramento.AppearanceCell.Options.UseForeColor = True
        Me.Col_Monitoramento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Monitoramento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Monitoramento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Monitoramento.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Monitoramento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Monitoramento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Monitoramento.Caption = "Monitoramento"
        Me.Col_Monitoramento.FieldName = "Monitoramento"
        Me.Col_Monitoramento.Name = "Col_Monitoramento"
        Me.Col_Monitoramento.OptionsColumn.AllowEdit = False
        Me.Col_Monitoramento.OptionsColumn.AllowFocus = False
        Me.Col_Monitoramento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Monitoramento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Monitoramento.OptionsColumn.AllowMove = False
        Me.Col_Monitoramento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Monitoramento.OptionsColumn.FixedWidth = True
        Me.Col_Monitoramento.OptionsColumn.ReadOnly = True
        Me.Col_Monitoramento.OptionsFilter.AllowAutoFilter = False
        Me.Col_Monitoramento.OptionsFilter.AllowFilter = False
        Me.Col_Monitoramento.Visible = True
        Me.Col_Monitoramento.VisibleIndex = 16
        Me.Col_Monitoramento.Width = 87
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GridControlLojas
        Me.GridView6.Name = "GridView6"
        '
        'progressBarControl3
        '
        Me.progressBarControl3.EditValue = 100
        Me.progressBarControl3.Location = New System.Drawing.Point(12, 264)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(172, 204, 247)
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(672, 16)
        Me.progressBarControl3.TabIndex = 49
        '
        'lblRodaPe
        '
        Me.lblRodaPe.AutoSize = True
        Me.lblRodaPe.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Location = New System.Drawing.Point(8, 423)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(84, 13)
        Me.lblRodaPe.TabIndex = 441
        Me.lblRodaPe.Text = "F2 - Selecionar  "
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(192, 0, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnContinuar)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnContinuar
        '
        Me.btnContinuar.Caption = "&Selecionar"
        Me.btnContinuar.Id = 22
        Me.btnContinuar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnContinuar.Name = "btnContinuar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.Image.gif")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnContinuar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(844, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 440)
        Me.barDockControlBottom.Size = New System.Drawing.Size(844, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 403)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(844, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 403)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'FRM_Escolhe_Terminal_Server
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(844, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Escolhe_Terminal_Server"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seletor de Terminal Server"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents progressBarControl3 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Col_Terminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Office As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_BalcaoNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_BalcaoECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_MesaNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_MesaECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CartaoNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CartaoECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_EntregaNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_EntregaECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TouchNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TouchECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Portaria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TerminalLancamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Fidelidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_NFe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRodaPe As System.Windows.Forms.Label
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnContinuar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Col_Monitoramento As DevExpress.XtraGrid.Columns.GridColumn
End Class
