Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        Me.GridView5.GridControl = Me.GradeEstoqueAux
        Me.GridView5.Name = "GridView5"
        Me.StiOutlookPanel1.Collapsed = False
        Me.StiOutlookPanel1.Controls.Add(Me.gcAdicional)
        Me.StiOutlookPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookPanel1.Location = New System.Drawing.Point(0, 1620)
        Me.StiOutlookPanel1.Name = "StiOutlookPanel1"
        Me.StiOutlookPanel1.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.StiOutlookPanel1.Size = New System.Drawing.Size(253, 22)
        Me.StiOutlookPanel1.TabIndex = 6
        Me.StiOutlookPanel1.Text = "Adicionais"
        '
        'gcAdicional
        '
        Me.gcAdicional.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcAdicional.Location = New System.Drawing.Point(8, 32)
        Me.gcAdicional.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcAdicional.MainView = Me.GridView7
        Me.gcAdicional.Name = "gcAdicional"
        Me.gcAdicional.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox4})
        Me.gcAdicional.Size = New System.Drawing.Size(215, 136)
        Me.gcAdicional.TabIndex = 0
        Me.gcAdicional.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7, Me.GridView8})
        '
        'GridView7
        '
        Me.GridView7.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView7.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.Empty.Options.UseBackColor = True
        Me.GridView7.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView7.Appearance.EvenRow.Options.UseFont = True
        Me.GridView7.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView7.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView7.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView7.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView7.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView7.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView7.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView7.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView7.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView7.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupRow.Options.UseFont = True
        Me.GridView7.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView7.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView7.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView7.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView7.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView7.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView7.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView7.Appearance.OddRow.Options.UseFont = True
        Me.GridView7.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView7.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.Preview.Options.UseBackColor = True
        Me.GridView7.Appearance.Preview.Options.UseForeColor = True
        Me.GridView7.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.Row.Options.UseBackColor = True
        Me.GridView7.Appearance.Row.Options.UseFont = True
        Me.GridView7.Appearance.Row.Options.UseForeColor = True
        Me.GridView7.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView7.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView7.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView7.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView7.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView7.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcAColumCodigo, Me.gcAColumNome, Me.gcAColumUnidade})
        Me.GridView7.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView7.GridControl = Me.gcAdicional
        Me.GridView7.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView7.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView7.GroupRowHeight = 0
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView7.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView7.OptionsNavigation.UseTabKey = False
        Me.GridView7.OptionsPrint.PrintDetails = True
        Me.GridView7.OptionsPrint.PrintFilterInfo = True
        Me.GridView7.OptionsPrint.PrintPreview = True
        Me.GridView7.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView7.OptionsView.EnableAppearanceOddRow = True
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView7.OptionsView.ShowIndicator = False
        Me.GridView7.PaintStyleName = "Style3D"
        Me.GridView7.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcAColumNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcAColumCodigo
        '
        Me.gcAColumCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumCodigo.AppearanceCell.Options.UseForeColor = True
        Me.gcAColumCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.gcAColumCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcAColumCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.gcAColumCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAColumCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcAColumCodigo.Caption = "Código"
        Me.gcAColumCodigo.FieldName = "Código Adicional"
        Me.gcAColumCodigo.Name = "gcAColumCodigo"
        Me.gcAColumCodigo.OptionsColumn.AllowEdit = False
        Me.gcAColumCodigo.OptionsColumn.AllowFocus = False
        Me.gcAColumCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumCodigo.OptionsColumn.AllowMove = False
        Me.gcAColumCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumCodigo.OptionsColumn.ReadOnly = True
        Me.gcAColumCodigo.OptionsFilter.AllowAutoFilter = False
        Me.gcAColumCodigo.OptionsFilter.AllowFilter = False
        Me.gcAColumCodigo.Visible = True
        Me.gcAColumCodigo.VisibleIndex = 0
        Me.gcAColumCodigo.Width = 59
        '
        'gcAColumNome
        '
        Me.gcAColumNome.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumNome.AppearanceCell.Options.UseForeColor = True
        Me.gcAColumNome.AppearanceCell.Options.UseTextOptions = True
        Me.gcAColumNome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcAColumNome.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumNome.AppearanceHeader.Options.UseForeColor = True
        Me.gcAColumNome.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAColumNome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcAColumNome.Caption = "Produto"
        Me.gcAColumNome.FieldName = "Nome Produto"
        Me.gcAColumNome.Name = "gcAColumNome"
        Me.gcAColumNome.OptionsColumn.AllowEdit = False
        Me.gcAColumNome.OptionsColumn.AllowFocus = False
        Me.gcAColumNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumNome.OptionsColumn.AllowMove = False
        Me.gcAColumNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumNome.OptionsColumn.ReadOnly = True
        Me.gcAColumNome.OptionsFilter.AllowAutoFilter = False
        Me.gcAColumNome.OptionsFilter.AllowFilter = False
        Me.gcAColumNome.Visible = True
        Me.gcAColumNome.VisibleIndex = 1
        Me.gcAColumNome.Width = 123
        '
        'gcAColumUnidade
        '
        Me.gcAColumUnidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumUnidade.AppearanceCell.Options.UseForeColor = True
        Me.gcAColumUnidade.AppearanceCell.Options.UseTextOptions = True
        Me.gcAColumUnidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAColumUnidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.gcAColumUnidade.AppearanceHeader.Options.UseForeColor = True
        Me.gcAColumUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAColumUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAColumUnidade.Caption = "UN"
        Me.gcAColumUnidade.FieldName = "Unidade"
        Me.gcAColumUnidade.Name = "gcAColumUnidade"
        Me.gcAColumUnidade.OptionsColumn.AllowEdit = False
        Me.gcAColumUnidade.OptionsColumn.AllowFocus = False
        Me.gcAColumUnidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumUnidade.OptionsColumn.AllowMove = False
        Me.gcAColumUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAColumUnidade.OptionsColumn.ReadOnly = True
        Me.gcAColumUnidade.OptionsFilter.AllowAutoFilter = False
        Me.gcAColumUnidade.OptionsFilter.AllowFilter = False
        Me.gcAColumUnidade.Visible = True
        Me.gcAColumUnidade.VisibleIndex = 2
        Me.gcAColumUnidade.Width = 49
        '
        'RepositoryItemImageComboBox4
        '
        Me.RepositoryItemImageComboBox4.AutoHeight = False
        Me.RepositoryItemImageComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox4.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox4.Name = "RepositoryItemImageComboBox4"
        '
        'GridView8
        '
        Me.GridView8.GridControl = Me.gcAdicional
        Me.GridView8.Name = "GridView8"
        '
        'OutlookPanelComposicao
        '
        Me.OutlookPanelComposicao.Collapsed = False
        Me.OutlookPanelComposicao.Controls.Add(Me.gcComposicao)
        Me.OutlookPanelComposicao.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelComposicao.Location = New System.Drawing.Point(0, 1598)
        Me.OutlookPanelComposicao.Name = "OutlookPanelComposicao"
        Me.OutlookPanelComposicao.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelComposicao.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelComposicao.TabIndex = 5
        Me.OutlookPanelComposicao.Text = "Composição"
        '
        'gcComposicao
        '
        Me.gcComposicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcComposicao.Location = New System.Drawing.Point(8, 32)
        Me.gcComposicao.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcComposicao.MainView = Me.GridViewComposicao
        Me.gcComposicao.Name = "gcComposicao"
        Me.gcComposicao.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gcComposicao.Size = New System.Drawing.Size(215, 136)
        Me.gcComposicao.TabIndex = 0
        Me.gcComposicao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewComposicao, Me.GridView6})
        '
        'GridViewComposicao
        '
        Me.GridViewComposicao.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewComposicao.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewComposicao.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewComposicao.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewComposicao.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewComposicao.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewComposicao.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewComposicao.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewComposicao.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewComposicao.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewComposicao.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewComposicao.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewComposicao.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewComposicao.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewComposicao.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewComposicao.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewComposicao.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewComposicao.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewComposicao.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewComposicao.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewComposicao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewComposicao.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewComposicao.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewComposicao.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewComposicao.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewComposicao.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewComposicao.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewComposicao.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewComposicao.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.OddRow.Options.UseFont = True
        Me.GridViewComposicao.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewComposicao.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewComposicao.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewComposicao.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewComposicao.Appearance.Row.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.Row.Options.UseFont = True
        Me.GridViewComposicao.Appearance.Row.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewComposicao.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewComposicao.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewComposicao.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewComposicao.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewComposicao.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewComposicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewComposicao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColProduto, Me.ColQuantidade, Me.ColCusto, Me.ColUn})
        Me.GridViewComposicao.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewComposicao.GridControl = Me.gcComposicao
        Me.GridViewComposicao.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewComposicao.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewComposicao.GroupRowHeight = 0
        Me.GridViewComposicao.Name = "GridViewComposicao"
        Me.GridViewComposicao.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewComposicao.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewComposicao.OptionsNavigation.UseTabKey = False
        Me.GridViewComposicao.OptionsPrint.PrintDetails = True
        Me.GridViewComposicao.OptionsPrint.PrintFilterInfo = True
        Me.GridViewComposicao.OptionsPrint.PrintPreview = True
        Me.GridViewComposicao.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewComposicao.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewComposicao.OptionsView.ShowFooter = True
        Me.GridViewComposicao.OptionsView.ShowGroupPanel = False
        Me.GridViewComposicao.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewComposicao.OptionsView.ShowIndicator = False
        Me.GridViewComposicao.PaintStyleName = "Style3D"
        Me.GridViewComposicao.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 0
        Me.ColProduto.Width = 335
        '
        'ColQuantidade
        '
        Me.ColQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.Caption = "QTDE"
        Me.ColQuantidade.DisplayFormat.FormatString = "n3"
        Me.ColQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidade.FieldName = "Quantidade"
        Me.ColQuantidade.Name = "ColQuantidade"
        Me.ColQuantidade.OptionsColumn.AllowEdit = False
        Me.ColQuantidade.OptionsColumn.AllowFocus = False
        Me.ColQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQuantidade.OptionsColumn.ReadOnly = True
        Me.ColQuantidade.OptionsFilter.AllowFilter = False
        Me.ColQuantidade.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", "{0:n3}")})
        Me.ColQuantidade.Visible = True
        Me.ColQuantidade.VisibleIndex = 1
        Me.ColQuantidade.Width = 188
        '
        'ColCusto
        '
        Me.ColCusto.AppearanceCell.Options.UseTextOptions = True
        Me.ColCusto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCusto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCusto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCusto.Caption = "Custo"
        Me.ColCusto.DisplayFormat.FormatString = "n2"
        Me.ColCusto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColCusto.FieldName = "Custo"
        Me.ColCusto.Name = "ColCusto"
        Me.ColCusto.OptionsColumn.AllowEdit = False
        Me.ColCusto.OptionsColumn.AllowFocus = False
        Me.ColCusto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCusto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCusto.OptionsColumn.ReadOnly = True
        Me.ColCusto.OptionsFilter.AllowFilter = False
        Me.ColCusto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Custo", "{0:n2}")})
        Me.ColCusto.Visible = True
        Me.ColCusto.VisibleIndex = 3
        Me.ColCusto.Width = 219
        '
        'ColUn
        '
        Me.ColUn.AppearanceCell.Options.UseTextOptions = True
        Me.ColUn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUn.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUn.Caption = "UN"
        Me.ColUn.FieldName = "Unidade"
        Me.ColUn.Name = "ColUn"
        Me.ColUn.OptionsColumn.AllowEdit = False
        Me.ColUn.OptionsColumn.AllowFocus = False
        Me.ColUn.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColUn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUn.OptionsColumn.ReadOnly = True
        Me.ColUn.OptionsFilter.AllowFilter = False
        Me.ColUn.Visible = True
        Me.ColUn.VisibleIndex = 2
        Me.ColUn.Width = 101
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gcComposicao
        Me.GridView6.Name = "GridView6"
        '
        'OutlookPanelBalanca
        '
        Me.OutlookPanelBalanca.Collapsed = False
        Me.OutlookPanelBalanca.Controls.Add(Me.txtValidade2)
        Me.OutlookPanelBalanca.Controls.Add(Me.txtReceita)
        Me.OutlookPanelBalanca.Controls.Add(Me.txtValidade1)
        Me.OutlookPanelBalanca.Controls.Add(Me.lblReceita)
        Me.OutlookPanelBalanca.Controls.Add(Me.txtSetor)
        Me.OutlookPanelBalanca.Controls.Add(Me.lblSetor)
        Me.OutlookPanelBalanca.Controls.Add(Me.lblValidade1)
        Me.OutlookPanelBalanca.Controls.Add(Me.lblValidade2)
        Me.OutlookPanelBalanca.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelBalanca.Location = New System.Drawing.Point(0, 1576)
        Me.OutlookPanelBalanca.Name = "OutlookPanelBalanca"
        Me.OutlookPanelBalanca.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelBalanca.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelBalanca.TabIndex = 4
        Me.OutlookPanelBalanca.Text = "Balança"
        '
        'txtValidade2
        '
        Me.txtValidade2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidade2.BackColor = System.Drawing.Color.White
        Me.txtValidade2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValidade2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidade2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtValidade2.ForeColor = System.Drawing.Color.Navy
        Me.txtValidade2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtValidade2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValidade2.Location = New System.Drawing.Point(136, 114)
        Me.txtValidade2.MaxLength = 50
        Me.txtValidade2.MostrarMensagem = True
        Me.txtValidade2.Name = "txtValidade2"
        Me.txtValidade2.Size = New System.Drawing.Size(104, 21)
        Me.txtValidade2.TabIndex = 3
        '
        'txtReceita
        '
        Me.txtReceita.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtReceita.BackColor = System.Drawing.Color.White
        Me.txtReceita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtReceita.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtReceita.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtReceita.ForeColor = System.Drawing.Color.Navy
        Me.txtReceita.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtReceita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtReceita.Location = New System.Drawing.Point(176, 56)
        Me.txtReceita.MaxLength = 1
        Me.txtReceita.MostrarMensagem = True
        Me.txtReceita.Name = "txtReceita"
        Me.txtReceita.Size = New System.Drawing.Size(64, 21)
        Me.txtReceita.TabIndex = 1
        '
        'txtValidade1
        '
        Me.txtValidade1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidade1.BackColor = System.Drawing.Color.White
        Me.txtValidade1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValidade1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidade1.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtValidade1.ForeColor = System.Drawing.Color.Navy
        Me.txtValidade1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtValidade1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValidade1.Location = New System.Drawing.Point(176, 85)
        Me.txtValidade1.MaxLength = 10
        Me.txtValidade1.MostrarMensagem = True
        Me.txtValidade1.Name = "txtValidade1"
        Me.txtValidade1.Size = New System.Drawing.Size(64, 21)
        Me.txtValidade1.TabIndex = 2
        '
        'lblReceita
        '
        Me.lblReceita.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblReceita.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceita.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReceita.Location = New System.Drawing.Point(112, 58)
        Me.lblReceita.Name = "lblReceita"
        Me.lblReceita.Size = New System.Drawing.Size(64, 16)
        Me.lblReceita.TabIndex = 19
        Me.lblReceita.Text = "Nº Receita"
        '
        'txtSetor
        '
        Me.txtSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.BackColor = System.Drawing.Color.White
        Me.txtSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSetor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSetor.Location = New System.Drawing.Point(48, 27)
        Me.txtSetor.MaxLength = 50
        Me.txtSetor.MostrarMensagem = True
        Me.txtSetor.Name = "txtSetor"
        Me.txtSetor.Size = New System.Drawing.Size(192, 21)
        Me.txtSetor.TabIndex = 0
        '
        'lblSetor
        '
        Me.lblSetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSetor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSetor.Location = New System.Drawing.Point(6, 29)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(66, 16)
        Me.lblSetor.TabIndex = 16
        Me.lblSetor.Text = "Setor"
        '
        'lblValidade1
        '
        Me.lblValidade1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValidade1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidade1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValidade1.Location = New System.Drawing.Point(64, 88)
        Me.lblValidade1.Name = "lblValidade1"
        Me.lblValidade1.Size = New System.Drawing.Size(112, 16)
        Me.lblValidade1.TabIndex = 23
        Me.lblValidade1.Text = "Validade 1 (Número)"
        '
        'lblValidade2
        '
        Me.lblValidade2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValidade2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidade2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValidade2.Location = New System.Drawing.Point(32, 116)
        Me.lblValidade2.Name = "lblValidade2"
        Me.lblValidade2.Size = New System.Drawing.Size(112, 16)
        Me.lblValidade2.TabIndex = 28
        Me.lblValidade2.Text = "Validade 2 (Texto)"
        '
        'OutlookPanelFiscal
        '
        Me.OutlookPanelFiscal.Collapsed = True
        Me.OutlookPanelFiscal.Controls.Add(Me.UcDadosFiscais1)
        Me.OutlookPanelFiscal.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFiscal.Location = New System.Drawing.Point(0, 66)
        Me.OutlookPanelFiscal.Name = "OutlookPanelFiscal"
        Me.OutlookPanelFiscal.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelFiscal.Size = New System.Drawing.Size(253, 1510)
        Me.OutlookPanelFiscal.TabIndex = 3
        Me.OutlookPanelFiscal.Text = "Dados Fiscais"
        '
        'UcDadosFiscais1
        '
        Me.UcDadosFiscais1.AutoSize = True
        Me.UcDadosFiscais1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UcDadosFiscais1.Location = New System.Drawing.Point(2, 24)
        Me.UcDadosFiscais1.Name = "UcDadosFiscais1"
        Me.UcDadosFiscais1.Size = New System.Drawing.Size(247, 1783)
        Me.UcDadosFiscais1.TabIndex = 1
        '
        'OutlookPanelGeral
        '
        Me.OutlookPanelGeral.Collapsed = False
        Me.OutlookPanelGeral.Controls.Add(Me.chkNaoVendavel)
        Me.OutlookPanelGeral.Controls.Add(Me.chkMenorIdade)
        Me.OutlookPanelGeral.Controls.Add(Me.chkPermitirIdentificacao)
        Me.OutlookPanelGeral.Controls.Add(Me.chkContabilizarTicketMedio)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimirMonitor)
        Me.OutlookPanelGeral.Controls.Add(Me.chkBloquearPreco)
        Me.OutlookPanelGeral.Controls.Add(Me.txtPontoDesconto)
        Me.OutlookPanelGeral.Controls.Add(Me.lblPontoDesconto)
        Me.OutlookPanelGeral.Controls.Add(Me.chkInventario)
        Me.OutlookPanelGeral.Controls.Add(Me.chkNaoEstoqueOnLine)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimir_Ticket_1a1)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimir_Boqueta)
        Me.OutlookPanelGeral.Controls.Add(Me.chkPermitirVendaFracionada)
        Me.OutlookPanelGeral.Controls.Add(Me.chkAuditoria)
        Me.OutlookPanelGeral.Controls.Add(Me.chkCobrarConsumacao)
        Me.OutlookPanelGeral.Controls.Add(Me.chkCobrarServico)
        Me.OutlookPanelGeral.Controls.Add(Me.txtCreditosPromoter)
        Me.OutlookPanelGeral.Controls.Add(Me.lblCreditosPromoter)
        Me.OutlookPanelGeral.Controls.Add(Me.txtPontosFidelidade)
        Me.OutlookPanelGeral.Controls.Add(Me.txtTeclaTerminal)
    End Sub

End Class
