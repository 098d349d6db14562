Partial Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Movimento_Cofre))
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.gcLoja
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorzLines = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "[x]"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 105
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.Caption = "Código"
        Me.GridColumn3.FieldName = "Código Loja"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 225
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Loja"
        Me.GridColumn4.FieldName = "Nome Loja"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 513
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Cidade"
        Me.GridColumn5.FieldName = "Cidade"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 55
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "UF"
        Me.GridColumn6.FieldName = "Estado"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 24
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gcLoja
        Me.GridView6.Name = "GridView6"
        '
        'outlookHistorico
        '
        Me.outlookHistorico.Collapsed = True
        Me.outlookHistorico.Controls.Add(Me.gboxHistorico)
        Me.outlookHistorico.Dock = System.Windows.Forms.DockStyle.Top
        Me.outlookHistorico.Location = New System.Drawing.Point(0, 454)
        Me.outlookHistorico.Name = "outlookHistorico"
        Me.outlookHistorico.Size = New System.Drawing.Size(270, 162)
        Me.outlookHistorico.TabIndex = 3
        Me.outlookHistorico.Text = "Histórico"
        '
        'gboxHistorico
        '
        Me.gboxHistorico.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gboxHistorico.Controls.Add(Me.txtHistorico)
        Me.gboxHistorico.Location = New System.Drawing.Point(8, 24)
        Me.gboxHistorico.Name = "gboxHistorico"
        Me.gboxHistorico.Size = New System.Drawing.Size(248, 128)
        Me.gboxHistorico.TabIndex = 0
        Me.gboxHistorico.TabStop = False
        '
        'txtHistorico
        '
        Me.txtHistorico.BackColor = System.Drawing.Color.White
        Me.txtHistorico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHistorico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico.Location = New System.Drawing.Point(1, 7)
        Me.txtHistorico.MaxLength = 255
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.Size = New System.Drawing.Size(245, 119)
        Me.txtHistorico.TabIndex = 0
        Me.txtHistorico.Text = ""
        '
        'outlookVendas
        '
        Me.outlookVendas.Collapsed = True
        Me.outlookVendas.Controls.Add(Me.gboxVendas)
        Me.outlookVendas.Dock = System.Windows.Forms.DockStyle.Top
        Me.outlookVendas.Location = New System.Drawing.Point(0, 336)
        Me.outlookVendas.Name = "outlookVendas"
        Me.outlookVendas.Size = New System.Drawing.Size(270, 118)
        Me.outlookVendas.TabIndex = 2
        Me.outlookVendas.Text = "Vendas"
        '
        'gboxVendas
        '
        Me.gboxVendas.Controls.Add(Me.txtCampo5_2)
        Me.gboxVendas.Controls.Add(Me.lblCampo5_2)
        Me.gboxVendas.Controls.Add(Me.PictureBox40)
        Me.gboxVendas.Controls.Add(Me.txtCampo5_1)
        Me.gboxVendas.Controls.Add(Me.lblCampo5_1)
        Me.gboxVendas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxVendas.Location = New System.Drawing.Point(8, 24)
        Me.gboxVendas.Name = "gboxVendas"
        Me.gboxVendas.Size = New System.Drawing.Size(248, 84)
        Me.gboxVendas.TabIndex = 0
        Me.gboxVendas.TabStop = False
        Me.gboxVendas.Text = " 5. Vendas"
        '
        'txtCampo5_2
        '
        Me.txtCampo5_2.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo5_2.BackColor = System.Drawing.Color.White
        Me.txtCampo5_2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo5_2.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo5_2.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo5_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo5_2.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo5_2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual2
        Me.txtCampo5_2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo5_2.Location = New System.Drawing.Point(160, 56)
        Me.txtCampo5_2.MaxLength = 10
        Me.txtCampo5_2.Name = "txtCampo5_2"
        Me.txtCampo5_2.ReadOnly = True
        Me.txtCampo5_2.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo5_2.TabIndex = 1
        Me.txtCampo5_2.TabStop = False
        Me.txtCampo5_2.Tag = ""
        Me.txtCampo5_2.Text = "0"
        Me.txtCampo5_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo5_2
        '
        Me.lblCampo5_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo5_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo5_2.Location = New System.Drawing.Point(8, 56)
        Me.lblCampo5_2.Name = "lblCampo5_2"
        Me.lblCampo5_2.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo5_2.TabIndex = 227
        Me.lblCampo5_2.Text = "5.2 Produtos"
        Me.lblCampo5_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox40
        '
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 226
        Me.PictureBox40.TabStop = False
        '
        'txtCampo5_1
        '
        Me.txtCampo5_1.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo5_1.BackColor = System.Drawing.Color.White
        Me.txtCampo5_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo5_1.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo5_1.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo5_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo5_1.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo5_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual2
        Me.txtCampo5_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo5_1.Location = New System.Drawing.Point(160, 24)
        Me.txtCampo5_1.MaxLength = 10
        Me.txtCampo5_1.Name = "txtCampo5_1"
        Me.txtCampo5_1.ReadOnly = True
        Me.txtCampo5_1.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo5_1.TabIndex = 0
        Me.txtCampo5_1.TabStop = False
        Me.txtCampo5_1.Tag = ""
        Me.txtCampo5_1.Text = "0"
        Me.txtCampo5_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo5_1
        '
        Me.lblCampo5_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo5_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo5_1.Location = New System.Drawing.Point(8, 24)
        Me.lblCampo5_1.Name = "lblCampo5_1"
        Me.lblCampo5_1.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo5_1.TabIndex = 225
        Me.lblCampo5_1.Text = "5.1 Clientes"
        Me.lblCampo5_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'outlookOutro
        '
        Me.outlookOutro.Collapsed = True
        Me.outlookOutro.Controls.Add(Me.gboxOutro)
        Me.outlookOutro.Dock = System.Windows.Forms.DockStyle.Top
        Me.outlookOutro.Location = New System.Drawing.Point(0, 90)
        Me.outlookOutro.Name = "outlookOutro"
        Me.outlookOutro.Size = New System.Drawing.Size(270, 246)
        Me.outlookOutro.TabIndex = 1
        Me.outlookOutro.Text = "Outros"
        '
        'gboxOutro
        '
        Me.gboxOutro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gboxOutro.Controls.Add(Me.PictureBox39)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_6)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_6)
        Me.gboxOutro.Controls.Add(Me.PictureBox38)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_5)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_5)
        Me.gboxOutro.Controls.Add(Me.PictureBox37)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_4)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_4)
        Me.gboxOutro.Controls.Add(Me.PictureBox36)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_2)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_2)
        Me.gboxOutro.Controls.Add(Me.PictureBox35)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_1)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_1)
        Me.gboxOutro.Controls.Add(Me.txtCampo4_3)
        Me.gboxOutro.Controls.Add(Me.lblCampo4_3)
        Me.gboxOutro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxOutro.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxOutro.Location = New System.Drawing.Point(8, 24)
        Me.gboxOutro.Name = "gboxOutro"
        Me.gboxOutro.Size = New System.Drawing.Size(248, 212)
        Me.gboxOutro.TabIndex = 1
        Me.gboxOutro.TabStop = False
        Me.gboxOutro.Text = " 4. Outros"
        '
        'PictureBox39
        '
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        Me.PictureBox39.Location = New System.Drawing.Point(10, 176)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox39.TabIndex = 232
        Me.PictureBox39.TabStop = False
        '
        'txtCampo4_6
        '
        Me.txtCampo4_6.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_6.BackColor = System.Drawing.Color.White
        Me.txtCampo4_6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_6.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_6.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_6.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_6.Location = New System.Drawing.Point(162, 184)
        Me.txtCampo4_6.MaxLength = 10
        Me.txtCampo4_6.Name = "txtCampo4_6"
        Me.txtCampo4_6.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_6.TabIndex = 5
        Me.txtCampo4_6.Tag = ""
        Me.txtCampo4_6.Text = "0,00"
        Me.txtCampo4_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_6
        '
        Me.lblCampo4_6.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_6.Location = New System.Drawing.Point(10, 184)
        Me.lblCampo4_6.Name = "lblCampo4_6"
        Me.lblCampo4_6.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_6.TabIndex = 231
        Me.lblCampo4_6.Text = "4.6 Telefone (3)"
        Me.lblCampo4_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox38
        '
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(10, 144)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 229
        Me.PictureBox38.TabStop = False
        '
        'txtCampo4_5
        '
        Me.txtCampo4_5.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_5.BackColor = System.Drawing.Color.White
        Me.txtCampo4_5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_5.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_5.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_5.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_5.Location = New System.Drawing.Point(162, 152)
        Me.txtCampo4_5.MaxLength = 10
        Me.txtCampo4_5.Name = "txtCampo4_5"
        Me.txtCampo4_5.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_5.TabIndex = 4
        Me.txtCampo4_5.Tag = ""
        Me.txtCampo4_5.Text = "0,00"
        Me.txtCampo4_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_5
        '
        Me.lblCampo4_5.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_5.Location = New System.Drawing.Point(10, 152)
        Me.lblCampo4_5.Name = "lblCampo4_5"
        Me.lblCampo4_5.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_5.TabIndex = 228
        Me.lblCampo4_5.Text = "4.5 Telefone (2)"
        Me.lblCampo4_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox37
        '
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(10, 112)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 226
        Me.PictureBox37.TabStop = False
        '
        'txtCampo4_4
        '
        Me.txtCampo4_4.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_4.BackColor = System.Drawing.Color.White
        Me.txtCampo4_4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_4.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_4.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_4.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_4.Location = New System.Drawing.Point(162, 120)
        Me.txtCampo4_4.MaxLength = 10
        Me.txtCampo4_4.Name = "txtCampo4_4"
        Me.txtCampo4_4.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_4.TabIndex = 3
        Me.txtCampo4_4.Tag = ""
        Me.txtCampo4_4.Text = "0,00"
        Me.txtCampo4_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_4
        '
        Me.lblCampo4_4.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_4.Location = New System.Drawing.Point(10, 120)
        Me.lblCampo4_4.Name = "lblCampo4_4"
        Me.lblCampo4_4.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_4.TabIndex = 225
        Me.lblCampo4_4.Text = "4.4 Telefone (1)"
        Me.lblCampo4_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox36
        '
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(10, 80)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 223
        Me.PictureBox36.TabStop = False
        '
        'txtCampo4_2
        '
        Me.txtCampo4_2.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_2.BackColor = System.Drawing.Color.White
        Me.txtCampo4_2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_2.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_2.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_2.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_2.Location = New System.Drawing.Point(162, 56)
        Me.txtCampo4_2.MaxLength = 10
        Me.txtCampo4_2.Name = "txtCampo4_2"
        Me.txtCampo4_2.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_2.TabIndex = 1
        Me.txtCampo4_2.Tag = ""
        Me.txtCampo4_2.Text = "0,00"
        Me.txtCampo4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_2
        '
        Me.lblCampo4_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_2.Location = New System.Drawing.Point(10, 56)
        Me.lblCampo4_2.Name = "lblCampo4_2"
        Me.lblCampo4_2.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_2.TabIndex = 222
        Me.lblCampo4_2.Text = "4.2 Gás"
        Me.lblCampo4_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox35
        '
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(228, 2)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 220
        Me.PictureBox35.TabStop = False
        '
        'txtCampo4_1
        '
        Me.txtCampo4_1.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_1.BackColor = System.Drawing.Color.White
        Me.txtCampo4_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_1.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_1.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_1.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_1.Location = New System.Drawing.Point(162, 24)
        Me.txtCampo4_1.MaxLength = 10
        Me.txtCampo4_1.Name = "txtCampo4_1"
        Me.txtCampo4_1.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_1.TabIndex = 0
        Me.txtCampo4_1.Tag = ""
        Me.txtCampo4_1.Text = "0,00"
        Me.txtCampo4_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_1
        '
        Me.lblCampo4_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_1.Location = New System.Drawing.Point(8, 24)
        Me.lblCampo4_1.Name = "lblCampo4_1"
        Me.lblCampo4_1.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_1.TabIndex = 219
        Me.lblCampo4_1.Text = "4.1 Luz"
        Me.lblCampo4_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCampo4_3
        '
        Me.txtCampo4_3.AutoCompletar = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_3.BackColor = System.Drawing.Color.White
        Me.txtCampo4_3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo4_3.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
        Me.txtCampo4_3.Foco = Controles.TextoNumerico.TipoGotFocus.BackColor_ForeColor
        Me.txtCampo4_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo4_3.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo4_3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2C
        Me.txtCampo4_3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCampo4_3.Location = New System.Drawing.Point(162, 88)
        Me.txtCampo4_3.MaxLength = 10
        Me.txtCampo4_3.Name = "txtCampo4_3"
        Me.txtCampo4_3.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo4_3.TabIndex = 2
        Me.txtCampo4_3.Tag = ""
        Me.txtCampo4_3.Text = "0,00"
        Me.txtCampo4_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo4_3
        '
        Me.lblCampo4_3.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo4_3.Location = New System.Drawing.Point(10, 88)
        Me.lblCampo4_3.Name = "lblCampo4_3"
        Me.lblCampo4_3.Size = New System.Drawing.Size(144, 20)
        Me.lblCampo4_3.TabIndex = 234
        Me.lblCampo4_3.Text = "4.3 Água"
        Me.lblCampo4_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 90)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtData
        '
        Me.txtData.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtData.EnterMoveNextControl = True
        Me.txtData.Location = New System.Drawing.Point(56, 24)
        Me.txtData.Name = "txtData"
        Me.txtData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtData.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData.Properties.Appearance.Options.UseBorderColor = True
        Me.txtData.Properties.Appearance.Options.UseFont = True
        Me.txtData.Properties.Appearance.Options.UseForeColor = True
        Me.txtData.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtData.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtData.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtData.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtData.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtData.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtData.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtData.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtData.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtData.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtData.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData.Properties.Enabled = False
        Me.txtData.Properties.Mask.BeepOnError = True
        Me.txtData.Properties.ValidateOnEnterKey = True
        Me.txtData.Size = New System.Drawing.Size(88, 21)
        Me.txtData.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(160, 22)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(72, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Pesquisar"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Data:"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Filled
    End Sub

#End Region

End Class
