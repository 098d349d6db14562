Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Ajusta_BD))
        Me.gdcOriginal = New DevExpress.XtraGrid.GridControl()
        Me.gdvOriginal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gdcOriginal_C = New DevExpress.XtraGrid.GridControl()
        Me.gdvOriginal_C = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gdcComum = New DevExpress.XtraGrid.GridControl()
        Me.gdvComum = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gdcComum_C = New DevExpress.XtraGrid.GridControl()
        Me.gdvComum_C = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pbStatus = New DevExpress.XtraEditors.ProgressBarControl()
        Me.gbxStatus = New Stimulsoft.Controls.StiGroupBox()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFundo = New System.Windows.Forms.Label()
        CType(Me.gdcOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdcOriginal_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvOriginal_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdcComum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvComum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdcComum_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvComum_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'gdcOriginal
        '
        Me.gdcOriginal.EmbeddedNavigator.Name = ""
        Me.gdcOriginal.Location = New System.Drawing.Point(16, 176)
        Me.gdcOriginal.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdcOriginal.MainView = Me.gdvOriginal
        Me.gdcOriginal.Name = "gdcOriginal"
        Me.gdcOriginal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.gdcOriginal.Size = New System.Drawing.Size(232, 112)
        Me.gdcOriginal.TabIndex = 33
        Me.gdcOriginal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvOriginal, Me.GridView3})
        Me.gdcOriginal.Visible = False
        '
        'gdvOriginal
        '
        Me.gdvOriginal.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.Empty.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.EvenRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.EvenRow.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.EvenRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.gdvOriginal.Appearance.FixedLine.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.gdvOriginal.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.gdvOriginal.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupButton.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.GroupRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.GroupRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvOriginal.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.gdvOriginal.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvOriginal.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.HorzLine.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.OddRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.OddRow.Options.UseBorderColor = True
        Me.gdvOriginal.Appearance.OddRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.gdvOriginal.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvOriginal.Appearance.Preview.Options.UseFont = True
        Me.gdvOriginal.Appearance.Preview.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal.Appearance.Row.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.Row.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvOriginal.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvOriginal.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gdvOriginal.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.gdvOriginal.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gdvOriginal.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvOriginal.Appearance.VertLine.Options.UseBackColor = True
        Me.gdvOriginal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.gdvOriginal.GridControl = Me.gdcOriginal
        Me.gdvOriginal.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gdvOriginal.GroupRowHeight = 0
        Me.gdvOriginal.Name = "gdvOriginal"
        Me.gdvOriginal.OptionsBehavior.AllowIncrementalSearch = True
        Me.gdvOriginal.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvOriginal.OptionsPrint.PrintDetails = True
        Me.gdvOriginal.OptionsPrint.PrintFilterInfo = True
        Me.gdvOriginal.OptionsPrint.PrintPreview = True
        Me.gdvOriginal.OptionsSelection.MultiSelect = True
        Me.gdvOriginal.OptionsView.EnableAppearanceEvenRow = True
        Me.gdvOriginal.OptionsView.EnableAppearanceOddRow = True
        Me.gdvOriginal.OptionsView.ShowGroupPanel = False
        Me.gdvOriginal.OptionsView.ShowHorzLines = False
        Me.gdvOriginal.OptionsView.ShowIndicator = False
        Me.gdvOriginal.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "TABELAS"
        Me.GridColumn2.FieldName = "TABLE_NAME"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 229
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.gdcOriginal
        Me.GridView3.Name = "GridView3"
        '
        'gdcOriginal_C
        '
        Me.gdcOriginal_C.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gdcOriginal_C.EmbeddedNavigator.Name = ""
        Me.gdcOriginal_C.Location = New System.Drawing.Point(16, 248)
        Me.gdcOriginal_C.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdcOriginal_C.MainView = Me.gdvOriginal_C
        Me.gdcOriginal_C.Name = "gdcOriginal_C"
        Me.gdcOriginal_C.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.gdcOriginal_C.Size = New System.Drawing.Size(264, 120)
        Me.gdcOriginal_C.TabIndex = 32
        Me.gdcOriginal_C.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvOriginal_C, Me.GridView4})
        Me.gdcOriginal_C.Visible = False
        '
        'gdvOriginal_C
        '
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Gainsboro
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.Empty.BackColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.gdvOriginal_C.Appearance.Empty.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.gdvOriginal_C.Appearance.EvenRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.Gray
        Me.gdvOriginal_C.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.Gray
        Me.gdvOriginal_C.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.FilterPanel.BackColor = System.Drawing.Color.Gray
        Me.gdvOriginal_C.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvOriginal_C.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.FocusedRow.BackColor = System.Drawing.Color.Black
        Me.gdvOriginal_C.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal_C.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.FooterPanel.BackColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.FooterPanel.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.gdvOriginal_C.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.gdvOriginal_C.Appearance.GroupButton.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.GroupFooter.BackColor = System.Drawing.Color.Silver
        Me.gdvOriginal_C.Appearance.GroupFooter.BorderColor = System.Drawing.Color.Silver
        Me.gdvOriginal_C.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.GroupPanel.BackColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.gdvOriginal_C.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.GroupRow.BackColor = System.Drawing.Color.Silver
        Me.gdvOriginal_C.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gdvOriginal_C.Appearance.GroupRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.GroupRow.Options.UseFont = True
        Me.gdvOriginal_C.Appearance.HeaderPanel.BackColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvOriginal_C.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gdvOriginal_C.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.LightSlateGray
        Me.gdvOriginal_C.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.HorzLine.BackColor = System.Drawing.Color.LightGray
        Me.gdvOriginal_C.Appearance.HorzLine.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gdvOriginal_C.Appearance.OddRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.Preview.BackColor = System.Drawing.Color.Gainsboro
        Me.gdvOriginal_C.Appearance.Preview.ForeColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.Preview.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.Preview.Options.UseForeColor = True
        Me.gdvOriginal_C.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gdvOriginal_C.Appearance.Row.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.RowSeparator.BackColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.SelectedRow.BackColor = System.Drawing.Color.DimGray
        Me.gdvOriginal_C.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gdvOriginal_C.Appearance.VertLine.BackColor = System.Drawing.Color.LightGray
        Me.gdvOriginal_C.Appearance.VertLine.Options.UseBackColor = True
        Me.gdvOriginal_C.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn6, Me.GridColumn7, Me.GridColumn9, Me.GridColumn13})
        Me.gdvOriginal_C.GridControl = Me.gdcOriginal_C
        Me.gdvOriginal_C.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gdvOriginal_C.GroupRowHeight = 0
        Me.gdvOriginal_C.Name = "gdvOriginal_C"
        Me.gdvOriginal_C.OptionsBehavior.AllowIncrementalSearch = True
        Me.gdvOriginal_C.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvOriginal_C.OptionsPrint.PrintDetails = True
        Me.gdvOriginal_C.OptionsPrint.PrintFilterInfo = True
        Me.gdvOriginal_C.OptionsPrint.PrintPreview = True
        Me.gdvOriginal_C.OptionsSelection.MultiSelect = True
        Me.gdvOriginal_C.OptionsView.EnableAppearanceEvenRow = True
        Me.gdvOriginal_C.OptionsView.EnableAppearanceOddRow = True
        Me.gdvOriginal_C.OptionsView.ShowGroupPanel = False
        Me.gdvOriginal_C.OptionsView.ShowHorzLines = False
        Me.gdvOriginal_C.OptionsView.ShowIndicator = False
        Me.gdvOriginal_C.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "TIPO"
        Me.GridColumn10.FieldName = "DATA_TYPE"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 105
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "NOME CAMPO"
        Me.GridColumn11.FieldName = "COLUMN_NAME"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        Me.GridColumn11.Width = 139
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "MAX CARAC"
        Me.GridColumn6.FieldName = "CHARACTER_MAXIMUM_LENGTH"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        Me.GridColumn6.Width = 90
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "IS_NULLABLE"
        Me.GridColumn7.FieldName = "IS_NULLABLE"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        Me.GridColumn7.Width = 94
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "IDENTITY"
        Me.GridColumn9.FieldName = "IDENTITY"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        Me.GridColumn9.Width = 62
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "VALOR PADRAO"
        Me.GridColumn13.FieldName = "COLUMN_DEFAULT"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        Me.GridColumn13.Width = 276
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gdcOriginal_C
        Me.GridView4.Name = "GridView4"
        '
        'gdcComum
        '
        Me.gdcComum.EmbeddedNavigator.Name = ""
        Me.gdcComum.Location = New System.Drawing.Point(256, 176)
        Me.gdcComum.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdcComum.MainView = Me.gdvComum
        Me.gdcComum.Name = "gdcComum"
        Me.gdcComum.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gdcComum.Size = New System.Drawing.Size(232, 112)
        Me.gdcComum.TabIndex = 35
        Me.gdcComum.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvComum, Me.GridView6})
        Me.gdcComum.Visible = False
        '
        'gdvComum
        '
        Me.gdvComum.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gdvComum.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gdvComum.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gdvComum.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gdvComum.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gdvComum.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gdvComum.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.gdvComum.Appearance.Empty.Options.UseBackColor = True
        Me.gdvComum.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.EvenRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.EvenRow.Options.UseBorderColor = True
        Me.gdvComum.Appearance.EvenRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gdvComum.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gdvComum.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gdvComum.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.gdvComum.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gdvComum.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gdvComum.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.gdvComum.Appearance.FixedLine.Options.UseBackColor = True
        Me.gdvComum.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gdvComum.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gdvComum.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.gdvComum.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.gdvComum.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gdvComum.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gdvComum.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gdvComum.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gdvComum.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.GroupButton.Options.UseBackColor = True
        Me.gdvComum.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gdvComum.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gdvComum.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gdvComum.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gdvComum.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.gdvComum.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gdvComum.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gdvComum.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.GroupRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gdvComum.Appearance.GroupRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gdvComum.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gdvComum.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gdvComum.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gdvComum.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.gdvComum.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvComum.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gdvComum.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.HorzLine.Options.UseBackColor = True
        Me.gdvComum.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.OddRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.OddRow.Options.UseBorderColor = True
        Me.gdvComum.Appearance.OddRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.gdvComum.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvComum.Appearance.Preview.Options.UseFont = True
        Me.gdvComum.Appearance.Preview.Options.UseForeColor = True
        Me.gdvComum.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.gdvComum.Appearance.Row.Options.UseBackColor = True
        Me.gdvComum.Appearance.Row.Options.UseForeColor = True
        Me.gdvComum.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gdvComum.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.gdvComum.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gdvComum.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gdvComum.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gdvComum.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.gdvComum.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gdvComum.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gdvComum.Appearance.VertLine.Options.UseBackColor = True
        Me.gdvComum.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.gdvComum.GridControl = Me.gdcComum
        Me.gdvComum.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gdvComum.GroupRowHeight = 0
        Me.gdvComum.Name = "gdvComum"
        Me.gdvComum.OptionsBehavior.AllowIncrementalSearch = True
        Me.gdvComum.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvComum.OptionsPrint.PrintDetails = True
        Me.gdvComum.OptionsPrint.PrintFilterInfo = True
        Me.gdvComum.OptionsPrint.PrintPreview = True
        Me.gdvComum.OptionsSelection.MultiSelect = True
        Me.gdvComum.OptionsView.EnableAppearanceEvenRow = True
        Me.gdvComum.OptionsView.EnableAppearanceOddRow = True
        Me.gdvComum.OptionsView.ShowGroupPanel = False
        Me.gdvComum.OptionsView.ShowHorzLines = False
        Me.gdvComum.OptionsView.ShowIndicator = False
        Me.gdvComum.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "TABELAS"
        Me.GridColumn1.FieldName = "TABLE_NAME"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 229
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gdcComum
        Me.GridView6.Name = "GridView6"
        '
        'gdcComum_C
        '
        Me.gdcComum_C.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gdcComum_C.EmbeddedNavigator.Name = ""
        Me.gdcComum_C.Location = New System.Drawing.Point(256, 248)
        Me.gdcComum_C.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdcComum_C.MainView = Me.gdvComum_C
        Me.gdcComum_C.Name = "gdcComum_C"
        Me.gdcComum_C.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox4})
        Me.gdcComum_C.Size = New System.Drawing.Size(272, 120)
        Me.gdcComum_C.TabIndex = 34
        Me.gdcComum_C.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvComum_C, Me.GridView8})
        Me.gdcComum_C.Visible = False
        '
        'gdvComum_C
        '
        Me.gdvComum_C.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Gainsboro
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.Empty.BackColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.gdvComum_C.Appearance.Empty.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.gdvComum_C.Appearance.EvenRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.Gray
        Me.gdvComum_C.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.Gray
        Me.gdvComum_C.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.FilterPanel.BackColor = System.Drawing.Color.Gray
        Me.gdvComum_C.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gdvComum_C.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.FocusedRow.BackColor = System.Drawing.Color.Black
        Me.gdvComum_C.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gdvComum_C.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.FooterPanel.BackColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.FooterPanel.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.gdvComum_C.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.gdvComum_C.Appearance.GroupButton.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.GroupFooter.BackColor = System.Drawing.Color.Silver
        Me.gdvComum_C.Appearance.GroupFooter.BorderColor = System.Drawing.Color.Silver
        Me.gdvComum_C.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.GroupPanel.BackColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.gdvComum_C.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.GroupRow.BackColor = System.Drawing.Color.Silver
        Me.gdvComum_C.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gdvComum_C.Appearance.GroupRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.GroupRow.Options.UseFont = True
        Me.gdvComum_C.Appearance.HeaderPanel.BackColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.DarkGray
        Me.gdvComum_C.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gdvComum_C.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.LightSlateGray
        Me.gdvComum_C.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.HorzLine.BackColor = System.Drawing.Color.LightGray
        Me.gdvComum_C.Appearance.HorzLine.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gdvComum_C.Appearance.OddRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.Preview.BackColor = System.Drawing.Color.Gainsboro
        Me.gdvComum_C.Appearance.Preview.ForeColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.Preview.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.Preview.Options.UseForeColor = True
        Me.gdvComum_C.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gdvComum_C.Appearance.Row.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.RowSeparator.BackColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.SelectedRow.BackColor = System.Drawing.Color.DimGray
        Me.gdvComum_C.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gdvComum_C.Appearance.VertLine.BackColor = System.Drawing.Color.LightGray
        Me.gdvComum_C.Appearance.VertLine.Options.UseBackColor = True
        Me.gdvComum_C.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn8, Me.GridColumn14})
        Me.gdvComum_C.GridControl = Me.gdcComum_C
        Me.gdvComum_C.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gdvComum_C.GroupRowHeight = 0
        Me.gdvComum_C.Name = "gdvComum_C"
        Me.gdvComum_C.OptionsBehavior.AllowIncrementalSearch = True
        Me.gdvComum_C.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvComum_C.OptionsPrint.PrintDetails = True
        Me.gdvComum_C.OptionsPrint.PrintFilterInfo = True
        Me.gdvComum_C.OptionsPrint.PrintPreview = True
        Me.gdvComum_C.OptionsSelection.MultiSelect = True
        Me.gdvComum_C.OptionsView.EnableAppearanceEvenRow = True
        Me.gdvComum_C.OptionsView.EnableAppearanceOddRow = True
        Me.gdvComum_C.OptionsView.ShowGroupPanel = False
        Me.gdvComum_C.OptionsView.ShowHorzLines = False
        Me.gdvComum_C.OptionsView.ShowIndicator = False
        Me.gdvComum_C.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "TIPO"
        Me.GridColumn3.FieldName = "DATA_TYPE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 101
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "NOME CAMPO"
        Me.GridColumn4.FieldName = "COLUMN_NAME"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 229
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "MAX CARAC"
        Me.GridColumn5.FieldName = "CHARACTER_MAXIMUM_LENGTH"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 122
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "IS_NULLABLE"
        Me.GridColumn8.FieldName = "IS_NULLABLE"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 130
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "VALOR PADRAO"
        Me.GridColumn14.FieldName = "COLUMN_DEFAULT"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        '
        'RepositoryItemImageComboBox4
        '
        Me.RepositoryItemImageComboBox4.AutoHeight = False
        Me.RepositoryItemImageComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox4.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox4.Name = "RepositoryItemImageComboBox4"
        '
        'GridView8
        '
        Me.GridView8.GridControl = Me.gdcComum_C
        Me.GridView8.Name = "GridView8"
        '
        'GridControl5
        '
        Me.GridControl5.EmbeddedNavigator.Name = ""
        Me.GridControl5.Location = New System.Drawing.Point(647, 144)
        Me.GridControl5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl5.MainView = Me.GridView9
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox5})
        Me.GridControl5.Size = New System.Drawing.Size(232, 201)
        Me.GridControl5.TabIndex = 41
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9, Me.GridView10})
        Me.GridControl5.Visible = False
        '
        'GridView9
        '
        Me.GridView9.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView9.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.GridView9.Appearance.Empty.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView9.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.GridView9.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView9.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.GridView9.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.GridView9.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView9.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView9.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView9.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.GridView9.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView9.Appearance.Preview.Options.UseFont = True
        Me.GridView9.Appearance.Preview.Options.UseForeColor = True
        Me.GridView9.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.Row.Options.UseBackColor = True
        Me.GridView9.Appearance.Row.Options.UseForeColor = True
        Me.GridView9.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.GridView9.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView9.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView9.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12})
        Me.GridView9.GridControl = Me.GridControl5
        Me.GridView9.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView9.GroupRowHeight = 0
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView9.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView9.OptionsPrint.PrintDetails = True
        Me.GridView9.OptionsPrint.PrintFilterInfo = True
        Me.GridView9.OptionsPrint.PrintPreview = True
        Me.GridView9.OptionsSelection.MultiSelect = True
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.EnableAppearanceOddRow = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowHorzLines = False
        Me.GridView9.OptionsView.ShowIndicator = False
        Me.GridView9.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn12, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "name"
        Me.GridColumn12.FieldName = "name"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        Me.GridColumn12.Width = 229
        '
        'RepositoryItemImageComboBox5
        '
        Me.RepositoryItemImageComboBox5.AutoHeight = False
        Me.RepositoryItemImageComboBox5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox5.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox5.Name = "RepositoryItemImageComboBox5"
        '
        'GridView10
        '
        Me.GridView10.GridControl = Me.GridControl5
        Me.GridView10.Name = "GridView10"
        '
        'pbStatus
        '
        Me.pbStatus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbStatus.EditValue = 100
        Me.pbStatus.Location = New System.Drawing.Point(16, 21)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Properties.AccessibleName = "custom"
        Me.pbStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pbStatus.Properties.Appearance.Options.UseBackColor = True
        Me.pbStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pbStatus.Properties.EndColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.pbStatus.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbStatus.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.pbStatus.Properties.ProgressViewStyle = CType(0, DevExpress.XtraEditors.Controls.ProgressViewStyle)
        Me.pbStatus.Properties.StartColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.pbStatus.Size = New System.Drawing.Size(464, 40)
        Me.pbStatus.TabIndex = 47
        Me.pbStatus.TabStop = False
        '
        'gbxStatus
        '
        Me.gbxStatus.BackColor = System.Drawing.Color.White
        Me.gbxStatus.Controls.Add(Me.btnBegin)
        Me.gbxStatus.Controls.Add(Me.pbStatus)
        Me.gbxStatus.DockPadding.Bottom = 6
        Me.gbxStatus.DockPadding.Left = 6
        Me.gbxStatus.DockPadding.Right = 6
        Me.gbxStatus.DockPadding.Top = 16
        Me.gbxStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxStatus.Location = New System.Drawing.Point(28, 48)
        Me.gbxStatus.Name = "gbxStatus"
        Me.gbxStatus.Size = New System.Drawing.Size(496, 80)
        Me.gbxStatus.TabIndex = 48
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(404, 4)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.TabIndex = 231
        Me.btnBegin.Text = "Começar"
        Me.btnBegin.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(164, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Ajuste de banco de dados Pririro Chef"
        '
        'lblFundo
        '
        Me.lblFundo.BackColor = System.Drawing.Color.White
        Me.lblFundo.Location = New System.Drawing.Point(10, 10)
        Me.lblFundo.Name = "lblFundo"
        Me.lblFundo.Size = New System.Drawing.Size(532, 132)
        Me.lblFundo.TabIndex = 50
        '
        'Frm_Ajusta_BD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(552, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gdcComum)
        Me.Controls.Add(Me.gdcComum_C)
        Me.Controls.Add(Me.GridControl5)
        Me.Controls.Add(Me.gbxStatus)
        Me.Controls.Add(Me.gdcOriginal)
        Me.Controls.Add(Me.gdcOriginal_C)
        Me.Controls.Add(Me.lblFundo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Ajusta_BD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajuste de banco de dados Pririro Chef"
        CType(Me.gdcOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdcOriginal_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvOriginal_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdcComum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvComum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdcComum_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvComum_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
