Partial Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Livro_Caixa))
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.Name = "txtDataBusca2"
        CType(Me.txtDataBusca2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca2.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca2.Size = New System.Drawing.Size(104, 22)
        Me.txtDataBusca2.TabIndex = 2
        Me.txtDataBusca2.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Nº Controle", "Data Lançamento", "Data Emissão", "Valor Entrada", "Valor Saída", "Plano de Contas 1", "Plano de Contas 2", "Histórico"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(312, 16)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(216, 22)
        Me.cBoxPesquisa.TabIndex = 3
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(640, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 5
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(560, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 4
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'txtDataBusca1
        '
        Me.txtDataBusca1.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca1.EnterMoveNextControl = True
        Me.txtDataBusca1.Location = New System.Drawing.Point(16, 17)
        Me.txtDataBusca1.Name = "txtDataBusca1"
        CType(Me.txtDataBusca1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca1.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca1.Size = New System.Drawing.Size(104, 22)
        Me.txtDataBusca1.TabIndex = 1
        Me.txtDataBusca1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 504)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 459
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 368)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(720, 280)
        Me.GridControl1.TabIndex = 2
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
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Row.Options.UseForeColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaControle, Me.ColunaCompensado, Me.ColunaDataLancamento, Me.ColunaDataEmissao, Me.ColunaEntrada, Me.ColunaSaida, Me.ColunaSaldo, Me.ColunaPC1, Me.ColunaPC2, Me.ColunaHistorico, Me.ColunaNCheque})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaControle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaControle
        '
        Me.ColunaControle.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaControle.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaControle.AppearanceCell.Options.UseFont = True
        Me.ColunaControle.AppearanceCell.Options.UseForeColor = True
        Me.ColunaControle.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaControle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaControle.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaControle.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaControle.AppearanceHeader.Options.UseFont = True
        Me.ColunaControle.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaControle.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaControle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaControle.Caption = "Ctrl."
        Me.ColunaControle.FieldName = "Controle"
        Me.ColunaControle.Name = "ColunaControle"
        Me.ColunaControle.OptionsColumn.AllowEdit = False
        Me.ColunaControle.OptionsColumn.AllowFocus = False
        Me.ColunaControle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaControle.OptionsColumn.ReadOnly = True
        Me.ColunaControle.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaControle.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaControle.Visible = True
        Me.ColunaControle.VisibleIndex = 0
        Me.ColunaControle.Width = 61
        '
        'ColunaCompensado
        '
        Me.ColunaCompensado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCompensado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCompensado.AppearanceCell.Options.UseFont = True
        Me.ColunaCompensado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCompensado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCompensado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCompensado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCompensado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCompensado.AppearanceHeader.Options.UseFont = True
        Me.ColunaCompensado.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCompensado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCompensado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCompensado.Caption = "Cp"
        Me.ColunaCompensado.FieldName = "Compensado"
        Me.ColunaCompensado.Name = "ColunaCompensado"
        Me.ColunaCompensado.OptionsColumn.AllowEdit = False
        Me.ColunaCompensado.OptionsColumn.AllowFocus = False
        Me.ColunaCompensado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCompensado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCompensado.OptionsColumn.ReadOnly = True
        Me.ColunaCompensado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaCompensado.Visible = True
        Me.ColunaCompensado.VisibleIndex = 1
        Me.ColunaCompensado.Width = 52
        '
        'ColunaDataLancamento
        '
        Me.ColunaDataLancamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDataLancamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataLancamento.AppearanceCell.Options.UseFont = True
        Me.ColunaDataLancamento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataLancamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataLancamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataLancamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDataLancamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataLancamento.AppearanceHeader.Options.UseFont = True
        Me.ColunaDataLancamento.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDataLancamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataLancamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataLancamento.Caption = "Lançamento"
        Me.ColunaDataLancamento.DisplayFormat.FormatString = "G"
        Me.ColunaDataLancamento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataLancamento.FieldName = "Data Lançamento"
        Me.ColunaDataLancamento.Name = "ColunaDataLancamento"
        Me.ColunaDataLancamento.OptionsColumn.AllowEdit = False
        Me.ColunaDataLancamento.OptionsColumn.AllowFocus = False
        Me.ColunaDataLancamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataLancamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataLancamento.OptionsColumn.ReadOnly = True
        Me.ColunaDataLancamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaDataLancamento.Visible = True
        Me.ColunaDataLancamento.VisibleIndex = 2
        Me.ColunaDataLancamento.Width = 136
        '
        'ColunaDataEmissao
        '
        Me.ColunaDataEmissao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDataEmissao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataEmissao.AppearanceCell.Options.UseFont = True
        Me.ColunaDataEmissao.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataEmissao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataEmissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataEmissao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDataEmissao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataEmissao.AppearanceHeader.Options.UseFont = True
        Me.ColunaDataEmissao.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDataEmissao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataEmissao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataEmissao.Caption = "Data Vcto"
        Me.ColunaDataEmissao.DisplayFormat.FormatString = "d"
        Me.ColunaDataEmissao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataEmissao.FieldName = "Data Emissão"
        Me.ColunaDataEmissao.Name = "ColunaDataEmissao"
        Me.ColunaDataEmissao.OptionsColumn.AllowEdit = False
        Me.ColunaDataEmissao.OptionsColumn.AllowFocus = False
        Me.ColunaDataEmissao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataEmissao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataEmissao.OptionsColumn.ReadOnly = True
        Me.ColunaDataEmissao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaDataEmissao.Visible = True
        Me.ColunaDataEmissao.VisibleIndex = 3
        Me.ColunaDataEmissao.Width = 83
        '
        'ColunaEntrada
        '
        Me.ColunaEntrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaEntrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEntrada.AppearanceCell.Options.UseFont = True
        Me.ColunaEntrada.AppearanceCell.Options.UseForeColor = True
        Me.ColunaEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEntrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaEntrada.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEntrada.AppearanceHeader.Options.UseFont = True
        Me.ColunaEntrada.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEntrada.Caption = "Entrada"
        Me.ColunaEntrada.DisplayFormat.FormatString = "n2"
        Me.ColunaEntrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEntrada.FieldName = "Entrada"
        Me.ColunaEntrada.Name = "ColunaEntrada"
        Me.ColunaEntrada.OptionsColumn.AllowEdit = False
        Me.ColunaEntrada.OptionsColumn.AllowFocus = False
        Me.ColunaEntrada.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEntrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEntrada.OptionsColumn.ReadOnly = True
        Me.ColunaEntrada.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaEntrada.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Entrada", "{0:n2}")})
        Me.ColunaEntrada.Visible = True
        Me.ColunaEntrada.VisibleIndex = 4
        Me.ColunaEntrada.Width = 71
        '
        'ColunaSaida
        '
        Me.ColunaSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSaida.AppearanceCell.Options.UseFont = True
        Me.ColunaSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSaida.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSaida.AppearanceHeader.Options.UseFont = True
        Me.ColunaSaida.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaida.Caption = "Saída"
        Me.ColunaSaida.DisplayFormat.FormatString = "n2"
        Me.ColunaSaida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSaida.FieldName = "Saida"
        Me.ColunaSaida.Name = "ColunaSaida"
        Me.ColunaSaida.OptionsColumn.AllowEdit = False
        Me.ColunaSaida.OptionsColumn.AllowFocus = False
        Me.ColunaSaida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSaida.OptionsColumn.ReadOnly = True
        Me.ColunaSaida.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaSaida.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Saida", "{0:n2}")})
        Me.ColunaSaida.Visible = True
        Me.ColunaSaida.VisibleIndex = 5
        Me.ColunaSaida.Width = 70
        '
        'ColunaSaldo
        '
        Me.ColunaSaldo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSaldo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSaldo.AppearanceCell.Options.UseFont = True
        Me.ColunaSaldo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSaldo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSaldo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaldo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSaldo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSaldo.AppearanceHeader.Options.UseFont = True
        Me.ColunaSaldo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSaldo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSaldo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaldo.Caption = "Saldo"
        Me.ColunaSaldo.DisplayFormat.FormatString = "n2"
        Me.ColunaSaldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSaldo.FieldName = "Saldo"
        Me.ColunaSaldo.Name = "ColunaSaldo"
        Me.ColunaSaldo.OptionsColumn.AllowEdit = False
        Me.ColunaSaldo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSaldo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSaldo.OptionsColumn.ReadOnly = True
        Me.ColunaSaldo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColunaPC1
        '
        Me.ColunaPC1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPC1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPC1.AppearanceCell.Options.UseFont = True
        Me.ColunaPC1.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPC1.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPC1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaPC1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPC1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPC1.AppearanceHeader.Options.UseFont = True
        Me.ColunaPC1.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPC1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPC1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaPC1.Caption = "Plano 1"
        Me.ColunaPC1.FieldName = "Plano de Contas"
        Me.ColunaPC1.Name = "ColunaPC1"
        Me.ColunaPC1.OptionsColumn.AllowEdit = False
        Me.ColunaPC1.OptionsColumn.AllowFocus = False
        Me.ColunaPC1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPC1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPC1.OptionsColumn.ReadOnly = True
        Me.ColunaPC1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaPC1.Visible = True
        Me.ColunaPC1.VisibleIndex = 6
        Me.ColunaPC1.Width = 86
        '
        'ColunaPC2
        '
        Me.ColunaPC2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPC2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPC2.AppearanceCell.Options.UseFont = True
        Me.ColunaPC2.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPC2.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPC2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaPC2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPC2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPC2.AppearanceHeader.Options.UseFont = True
        Me.ColunaPC2.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPC2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPC2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaPC2.Caption = "Plano 2"
        Me.ColunaPC2.FieldName = "Plano de Contas2"
        Me.ColunaPC2.Name = "ColunaPC2"
        Me.ColunaPC2.OptionsColumn.AllowEdit = False
        Me.ColunaPC2.OptionsColumn.AllowFocus = False
        Me.ColunaPC2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPC2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPC2.OptionsColumn.ReadOnly = True
        Me.ColunaPC2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaPC2.Visible = True
        Me.ColunaPC2.VisibleIndex = 7
        Me.ColunaPC2.Width = 84
        '
        'ColunaHistorico
        '
        Me.ColunaHistorico.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaHistorico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaHistorico.AppearanceCell.Options.UseFont = True
        Me.ColunaHistorico.AppearanceCell.Options.UseForeColor = True
        Me.ColunaHistorico.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaHistorico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaHistorico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaHistorico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaHistorico.AppearanceHeader.Options.UseFont = True
        Me.ColunaHistorico.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaHistorico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaHistorico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaHistorico.Caption = "Histórico"
        Me.ColunaHistorico.FieldName = "Histórico1"
        Me.ColunaHistorico.Name = "ColunaHistorico"
        Me.ColunaHistorico.OptionsColumn.AllowEdit = False
        Me.ColunaHistorico.OptionsColumn.AllowFocus = False
        Me.ColunaHistorico.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHistorico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHistorico.OptionsColumn.ReadOnly = True
        Me.ColunaHistorico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaHistorico.Width = 180
        '
        'ColunaNCheque
        '
        Me.ColunaNCheque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNCheque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNCheque.AppearanceCell.Options.UseFont = True
        Me.ColunaNCheque.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNCheque.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNCheque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNCheque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNCheque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNCheque.AppearanceHeader.Options.UseFont = True
        Me.ColunaNCheque.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNCheque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNCheque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNCheque.Caption = "Nº Cheque"
        Me.ColunaNCheque.FieldName = "Cheque"
        Me.ColunaNCheque.Name = "ColunaNCheque"
        Me.ColunaNCheque.OptionsColumn.AllowEdit = False
        Me.ColunaNCheque.OptionsColumn.AllowFocus = False
        Me.ColunaNCheque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNCheque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNCheque.OptionsColumn.ReadOnly = True
        Me.ColunaNCheque.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaNCheque.Visible = True
        Me.ColunaNCheque.VisibleIndex = 8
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
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.[Upper]
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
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
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Controls.Add(Me.GBoxLoja)
        Me.PanelControl2.Controls.Add(Me.GBoxSaldo)
        Me.PanelControl2.Location = New System.Drawing.Point(753, 43)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 659)
        Me.PanelControl2.TabIndex = 1
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtContaCorrente)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblConta)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtAgencia)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblAgencia)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblNomeConta)
        Me.GBoxContaSelecionada.Controls.Add(Me.cbNomeConta)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 8)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(216, 192)
        Me.GBoxContaSelecionada.TabIndex = 0
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = " Conta Selecionada"
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.BackColor = System.Drawing.Color.White
        Me.txtContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.SistemaPadrao
        Me.txtContaCorrente.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteSistemaPadrao
        Me.txtContaCorrente.Location = New System.Drawing.Point(8, 96)
        Me.txtContaCorrente.MostrarMensagem = True
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.ReadOnly = True
        Me.txtContaCorrente.Size = New System.Drawing.Size(104, 23)
        Me.txtContaCorrente.TabIndex = 1
        Me.txtContaCorrente.TabStop = False
        Me.txtContaCorrente.Text = "62456-9"
        '
        'lblConta
        '
        Me.lblConta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConta.ForeColor = System.Drawing.Color.Navy
        Me.lblConta.Location = New System.Drawing.Point(8, 80)
        Me.lblConta.Name = "lblConta"
        Me.lblConta.Size = New System.Drawing.Size(80, 16)
        Me.lblConta.TabIndex = 441
        Me.lblConta.Text = "Conta"
        Me.lblConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgencia
        '
        Me.txtAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAgencia.BackColor = System.Drawing.Color.White
        Me.txtAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.SistemaPadrao
        Me.txtAgencia.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteSistemaPadrao
        Me.txtAgencia.Location = New System.Drawing.Point(8, 48)
        Me.txtAgencia.MostrarMensagem = True
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.ReadOnly = True
    End Sub

End Class
