Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigo.Location = New System.Drawing.Point(226, 36)
        Me.txtCodigo.MaxLength = 13
        Me.txtCodigo.MostrarMensagem = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCodigo.Size = New System.Drawing.Size(45, 20)
        Me.txtCodigo.TabIndex = 3
        Me.txtCodigo.Tag = "OBRIGATORIO"
        '
        'lblCodigo
        '
        Me.lblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigo.Location = New System.Drawing.Point(174, 36)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(59, 20)
        Me.lblCodigo.TabIndex = 313
        Me.lblCodigo.Text = "4.Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTelefone.Location = New System.Drawing.Point(79, 36)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.ReadOnly = True
        Me.txtTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTelefone.Size = New System.Drawing.Size(90, 20)
        Me.txtTelefone.TabIndex = 2
        Me.txtTelefone.Tag = "OBRIGATORIO"
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(4, 36)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(72, 20)
        Me.lblTelefone.TabIndex = 310
        Me.lblTelefone.Text = "3.Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(9, 171)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(478, 146)
        Me.GridControl1.TabIndex = 520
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaData, Me.ColunaCupom, Me.ColunaAtendente, Me.ColunaCodigo, Me.ColunaNomeProduto, Me.ColunaQuantidade, Me.ColunaObservacao, Me.ColunaValorProduto, Me.ColunaContador})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaData, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCupom, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaContador, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ColunaData.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaData.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaData.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaData.Caption = "Data"
        Me.ColunaData.FieldName = "Data Caixa"
        Me.ColunaData.Name = "ColunaData"
        Me.ColunaData.OptionsColumn.AllowEdit = False
        Me.ColunaData.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.ReadOnly = True
        Me.ColunaData.OptionsFilter.AllowAutoFilter = False
        Me.ColunaData.OptionsFilter.AllowFilter = False
        Me.ColunaData.Width = 114
        '
        'ColunaCupom
        '
        Me.ColunaCupom.Caption = "Nº Cupom"
        Me.ColunaCupom.FieldName = "Nº Cupom"
        Me.ColunaCupom.Name = "ColunaCupom"
        Me.ColunaCupom.OptionsColumn.AllowEdit = False
        Me.ColunaCupom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.ReadOnly = True
        Me.ColunaCupom.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCupom.OptionsFilter.AllowFilter = False
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Entregador"
        Me.ColunaAtendente.FieldName = "Nome Funcionário"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Width = 104
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 77
        '
        'ColunaNomeProduto
        '
        Me.ColunaNomeProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNomeProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNomeProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeProduto.Caption = "Produto"
        Me.ColunaNomeProduto.FieldName = "Nome Produto"
        Me.ColunaNomeProduto.Name = "ColunaNomeProduto"
        Me.ColunaNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColunaNomeProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColunaNomeProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeProduto.OptionsFilter.AllowFilter = False
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 1
        Me.ColunaNomeProduto.Width = 138
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Qtde"
        Me.ColunaQuantidade.DisplayFormat.FormatString = "{0:n3}"
        Me.ColunaQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 3
        Me.ColunaQuantidade.Width = 64
        '
        'ColunaObservacao
        '
        Me.ColunaObservacao.Caption = "Observação"
        Me.ColunaObservacao.FieldName = "Observação"
        Me.ColunaObservacao.Name = "ColunaObservacao"
        Me.ColunaObservacao.OptionsColumn.AllowEdit = False
        Me.ColunaObservacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaObservacao.OptionsColumn.ReadOnly = True
        Me.ColunaObservacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaObservacao.OptionsFilter.AllowFilter = False
        Me.ColunaObservacao.Visible = True
        Me.ColunaObservacao.VisibleIndex = 2
        Me.ColunaObservacao.Width = 159
        '
        'ColunaValorProduto
        '
        Me.ColunaValorProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorProduto.Caption = "Valor"
        Me.ColunaValorProduto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaValorProduto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValorProduto.FieldName = "Preço"
        Me.ColunaValorProduto.Name = "ColunaValorProduto"
        Me.ColunaValorProduto.OptionsColumn.AllowEdit = False
        Me.ColunaValorProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaValorProduto.OptionsColumn.ReadOnly = True
        Me.ColunaValorProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorProduto.OptionsFilter.AllowFilter = False
        Me.ColunaValorProduto.Visible = True
        Me.ColunaValorProduto.VisibleIndex = 4
        Me.ColunaValorProduto.Width = 71
        '
        'ColunaContador
        '
        Me.ColunaContador.Caption = "Contador"
        Me.ColunaContador.FieldName = "Contador Inteiros"
        Me.ColunaContador.Name = "ColunaContador"
        Me.ColunaContador.OptionsColumn.AllowEdit = False
        Me.ColunaContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.ReadOnly = True
        Me.ColunaContador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaContador.OptionsFilter.AllowFilter = False
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PControl_Cliente
        '
        Me.PControl_Cliente.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PControl_Cliente.Appearance.Options.UseBackColor = True
        Me.PControl_Cliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PControl_Cliente.Controls.Add(Me.chkCpfNoCupomFiscal)
        Me.PControl_Cliente.Controls.Add(Me.chkFidelidadeWeb)
        Me.PControl_Cliente.Controls.Add(Me.cbTipoPessoa)
        Me.PControl_Cliente.Controls.Add(Me.lblAlerta)
        Me.PControl_Cliente.Controls.Add(Me.GridControl1)
        Me.PControl_Cliente.Controls.Add(Me.txtObs)
        Me.PControl_Cliente.Controls.Add(Me.txtComplemento)
        Me.PControl_Cliente.Controls.Add(Me.lblComplemento)
        Me.PControl_Cliente.Controls.Add(Me.txtNumero)
        Me.PControl_Cliente.Controls.Add(Me.lblNumero)
        Me.PControl_Cliente.Controls.Add(Me.txtPontos)
        Me.PControl_Cliente.Controls.Add(Me.lblPontos)
        Me.PControl_Cliente.Controls.Add(Me.txtTaxaCliente)
        Me.PControl_Cliente.Controls.Add(Me.txtCartaoCredito)
        Me.PControl_Cliente.Controls.Add(Me.lblCartaoCredito)
        Me.PControl_Cliente.Controls.Add(Me.txtEndereco)
        Me.PControl_Cliente.Controls.Add(Me.lblEndereco)
        Me.PControl_Cliente.Controls.Add(Me.txtNome)
        Me.PControl_Cliente.Controls.Add(Me.lblNome)
        Me.PControl_Cliente.Controls.Add(Me.txtDocumento)
        Me.PControl_Cliente.Controls.Add(Me.Label1)
        Me.PControl_Cliente.Controls.Add(Me.txtTelefone)
        Me.PControl_Cliente.Controls.Add(Me.lblDocumento)
        Me.PControl_Cliente.Controls.Add(Me.lblTelefone)
        Me.PControl_Cliente.Controls.Add(Me.lblTaxa)
        Me.PControl_Cliente.Controls.Add(Me.txtBairro)
        Me.PControl_Cliente.Controls.Add(Me.lblObs)
        Me.PControl_Cliente.Controls.Add(Me.txtCodigo)
        Me.PControl_Cliente.Controls.Add(Me.lblCodigo)
        Me.PControl_Cliente.Controls.Add(Me.lblBairro)
        Me.PControl_Cliente.Controls.Add(Me.txtCNPJ)
        Me.PControl_Cliente.Controls.Add(Me.txtCPF)
        Me.PControl_Cliente.Controls.Add(Me.txtTaxaReal)
        Me.PControl_Cliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.PControl_Cliente.Location = New System.Drawing.Point(0, 0)
        Me.PControl_Cliente.Name = "PControl_Cliente"
        Me.PControl_Cliente.Size = New System.Drawing.Size(493, 343)
        Me.PControl_Cliente.TabIndex = 1
        '
        'chkCpfNoCupomFiscal
        '
        Me.chkCpfNoCupomFiscal.BackColor = System.Drawing.Color.Transparent
        Me.chkCpfNoCupomFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCpfNoCupomFiscal.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkCpfNoCupomFiscal.Image = Nothing
        Me.chkCpfNoCupomFiscal.Location = New System.Drawing.Point(121, 147)
        Me.chkCpfNoCupomFiscal.Name = "chkCpfNoCupomFiscal"
        Me.chkCpfNoCupomFiscal.Size = New System.Drawing.Size(152, 19)
        Me.chkCpfNoCupomFiscal.TabIndex = 512
        Me.chkCpfNoCupomFiscal.Text = "CPF No Cupom Fiscal"
        Me.chkCpfNoCupomFiscal.UseVisualStyleBackColor = False
        '
        'chkFidelidadeWeb
        '
        Me.chkFidelidadeWeb.BackColor = System.Drawing.Color.Transparent
        Me.chkFidelidadeWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidadeWeb.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidadeWeb.Image = Nothing
        Me.chkFidelidadeWeb.Location = New System.Drawing.Point(8, 147)
        Me.chkFidelidadeWeb.Name = "chkFidelidadeWeb"
        Me.chkFidelidadeWeb.Size = New System.Drawing.Size(107, 19)
        Me.chkFidelidadeWeb.TabIndex = 511
        Me.chkFidelidadeWeb.Text = "Fidelidade Web"
        Me.chkFidelidadeWeb.UseVisualStyleBackColor = False
        '
        'cbTipoPessoa
        '
        Me.cbTipoPessoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoPessoa.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoPessoa.Items.AddRange(New Object() {"Física", "Jurídica"})
        Me.cbTipoPessoa.Location = New System.Drawing.Point(79, 8)
        Me.cbTipoPessoa.Name = "cbTipoPessoa"
        Me.cbTipoPessoa.Size = New System.Drawing.Size(194, 22)
        Me.cbTipoPessoa.TabIndex = 0
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtComplemento.Location = New System.Drawing.Point(79, 121)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComplemento.Size = New System.Drawing.Size(192, 20)
        Me.txtComplemento.TabIndex = 11
        Me.txtComplemento.Tag = "OBRIGATORIO"
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.Color.Navy
        Me.lblComplemento.Location = New System.Drawing.Point(4, 121)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(84, 20)
        Me.lblComplemento.TabIndex = 332
        Me.lblComplemento.Text = "10.Comp."
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNumero.Location = New System.Drawing.Point(222, 92)
        Me.txtNumero.MaxLength = 100
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumero.Size = New System.Drawing.Size(49, 20)
        Me.txtNumero.TabIndex = 9
        Me.txtNumero.Tag = "OBRIGATORIO"
        '
        'lblNumero
        '
        Me.lblNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.Color.Navy
        Me.lblNumero.Location = New System.Drawing.Point(201, 93)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(29, 20)
        Me.lblNumero.TabIndex = 330
        Me.lblNumero.Text = "Nº"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPontos
        '
        Me.txtPontos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPontos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontos.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtPontos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontos.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtPontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontos.ForeColor = System.Drawing.Color.Lavender
        Me.txtPontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtPontos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontos.Location = New System.Drawing.Point(435, 37)
        Me.txtPontos.MaxLength = 10
        Me.txtPontos.MostrarMensagem = True
        Me.txtPontos.Name = "txtPontos"
        Me.txtPontos.ReadOnly = True
        Me.txtPontos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPontos.Size = New System.Drawing.Size(54, 20)
        Me.txtPontos.TabIndex = 5
        Me.txtPontos.TabStop = False
        Me.txtPontos.Tag = "OBRIGATORIO"
        Me.txtPontos.Text = "0,00"
        Me.txtPontos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPontos
        '
        Me.lblPontos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPontos.BackColor = System.Drawing.Color.Transparent
        Me.lblPontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontos.ForeColor = System.Drawing.Color.Navy
        Me.lblPontos.Location = New System.Drawing.Point(386, 36)
        Me.lblPontos.Name = "lblPontos"
        Me.lblPontos.Size = New System.Drawing.Size(56, 20)
        Me.lblPontos.TabIndex = 0
        Me.lblPontos.Text = "Ponto(s)"
        Me.lblPontos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaCliente
        '
        Me.txtTaxaCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaCliente.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTaxaCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTaxaCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaCliente.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtTaxaCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaCliente.ForeColor = System.Drawing.Color.Lavender
        Me.txtTaxaCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtTaxaCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTaxaCliente.Location = New System.Drawing.Point(318, 36)
        Me.txtTaxaCliente.MaxLength = 10
        Me.txtTaxaCliente.MostrarMensagem = True
        Me.txtTaxaCliente.Name = "txtTaxaCliente"
        Me.txtTaxaCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxaCliente.Size = New System.Drawing.Size(61, 20)
        Me.txtTaxaCliente.TabIndex = 4
        Me.txtTaxaCliente.Tag = "OBRIGATORIO"
        Me.txtTaxaCliente.Text = "0,00"
        Me.txtTaxaCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDocumento
        '
        Me.txtDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocumento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.BackColor = System.Drawing.Color.White
        Me.txtDocumento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDocumento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.ForeColor = System.Drawing.Color.Navy
        Me.txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtDocumento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDocumento.Location = New System.Drawing.Point(318, 8)
        Me.txtDocumento.MaxLength = 50
        Me.txtDocumento.MostrarMensagem = True
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDocumento.Size = New System.Drawing.Size(171, 20)
        Me.txtDocumento.TabIndex = 1
        Me.txtDocumento.Tag = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 20)
        Me.Label1.TabIndex = 310
        Me.Label1.Text = "1.Tipo Pessoa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDocumento
        '
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.Color.Navy
        Me.lblDocumento.Location = New System.Drawing.Point(273, 8)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(72, 20)
        Me.lblDocumento.TabIndex = 310
        Me.lblDocumento.Text = "2.CPF"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCNPJ.Location = New System.Drawing.Point(401, 121)
        Me.txtCNPJ.MaxLength = 50
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCNPJ.Size = New System.Drawing.Size(24, 20)
        Me.txtCNPJ.TabIndex = 328
        Me.txtCNPJ.Tag = "OBRIGATORIO"
        Me.txtCNPJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCNPJ.Visible = False
        '
        'txtCPF
        '
        Me.txtCPF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCPF.Location = New System.Drawing.Point(365, 121)
        Me.txtCPF.MaxLength = 50
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCPF.Size = New System.Drawing.Size(24, 20)
        Me.txtCPF.TabIndex = 327
        Me.txtCPF.Tag = "OBRIGATORIO"
        Me.txtCPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCPF.Visible = False
        '
        'txtTaxaReal
        '
        Me.txtTaxaReal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaReal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaReal.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTaxaReal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTaxaReal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaReal.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto
        Me.txtTaxaReal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaReal.ForeColor = System.Drawing.Color.Lavender
        Me.txtTaxaReal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtTaxaReal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTaxaReal.Location = New System.Drawing.Point(335, 121)
        Me.txtTaxaReal.MaxLength = 10
        Me.txtTaxaReal.MostrarMensagem = True
        Me.txtTaxaReal.Name = "txtTaxaReal"
        Me.txtTaxaReal.ReadOnly = True
        Me.txtTaxaReal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTaxaReal.Size = New System.Drawing.Size(60, 20)
        Me.txtTaxaReal.TabIndex = 326
        Me.txtTaxaReal.TabStop = False
        Me.txtTaxaReal.Tag = "OBRIGATORIO"
        Me.txtTaxaReal.Text = "0,00"
        Me.txtTaxaReal.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GBoxProdutos)
        Me.Panel1.Controls.Add(Me.PControl_Cliente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 479)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.lblLogo2NFD)
        Me.Panel2.Controls.Add(Me.txtServico)
        Me.Panel2.Controls.Add(Me.txtContadorInteiros)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(493, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(301, 479)
        Me.Panel2.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtInputDado)
        Me.Panel4.Controls.Add(Me.txtSubtotal)
        Me.Panel4.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel4.Controls.Add(Me.txtTotal)
        Me.Panel4.Controls.Add(Me.txtDesconto)
        Me.Panel4.Controls.Add(Me.lblSubtotal)
        Me.Panel4.Controls.Add(Me.lblDesconto)
        Me.Panel4.Controls.Add(Me.lblTotal)
        Me.Panel4.Controls.Add(Me.lblTaxaEntrega)
        Me.Panel4.Controls.Add(Me.txtEntregador)
        Me.Panel4.Controls.Add(Me.lblEntregador)
        Me.Panel4.Controls.Add(Me.txtTempo)
        Me.Panel4.Controls.Add(Me.lblTempo)
    End Sub

End Class
