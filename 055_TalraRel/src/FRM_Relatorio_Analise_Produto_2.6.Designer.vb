Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Analise_Produto_2))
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
        Me.GridView5.GridControl = Me.GridControlLojas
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
        Me.GridColumn2.Caption = "X"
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
        Me.GridView6.GridControl = Me.GridControlLojas
        Me.GridView6.Name = "GridView6"
        '
        'btMarcarTodos
        '
        Me.btMarcarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Image = Nothing
        Me.btMarcarTodos.Location = New System.Drawing.Point(136, 40)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodos.TabIndex = 0
        Me.btMarcarTodos.Text = "Marca Todas"
        Me.btMarcarTodos.Visible = False
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 242)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUnidadeCompra)
        Me.GroupBox1.Controls.Add(Me.txtQtdeCompra)
        Me.GroupBox1.Controls.Add(Me.txtFator)
        Me.GroupBox1.Controls.Add(Me.txtUnidade)
        Me.GroupBox1.Controls.Add(Me.txtQtde)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 152)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Opcionais"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(160, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Fator"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Qtde Un Compra"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Qtde Un Venda"
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtUnidadeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(80, 120)
        Me.txtUnidadeCompra.MaxLength = 50
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeCompra.TabIndex = 6
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Tag = ""
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtQtdeCompra
        '
        Me.txtQtdeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeCompra.BackColor = System.Drawing.Color.White
        Me.txtQtdeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtQtdeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtQtdeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtQtdeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtQtdeCompra.Location = New System.Drawing.Point(16, 120)
        Me.txtQtdeCompra.MaxLength = 50
        Me.txtQtdeCompra.Name = "txtQtdeCompra"
        Me.txtQtdeCompra.ReadOnly = True
        Me.txtQtdeCompra.Size = New System.Drawing.Size(56, 20)
        Me.txtQtdeCompra.TabIndex = 5
        Me.txtQtdeCompra.TabStop = False
        Me.txtQtdeCompra.Tag = ""
        Me.txtQtdeCompra.Text = "2"
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtFator.Location = New System.Drawing.Point(160, 80)
        Me.txtFator.MaxLength = 50
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(72, 20)
        Me.txtFator.TabIndex = 4
        Me.txtFator.TabStop = False
        Me.txtFator.Tag = ""
        Me.txtFator.Text = "12"
        '
        'txtUnidade
        '
        Me.txtUnidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidade.BackColor = System.Drawing.Color.White
        Me.txtUnidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtUnidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidade.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtUnidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidade.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtUnidade.Location = New System.Drawing.Point(80, 80)
        Me.txtUnidade.MaxLength = 50
        Me.txtUnidade.Name = "txtUnidade"
        Me.txtUnidade.ReadOnly = True
        Me.txtUnidade.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidade.TabIndex = 3
        Me.txtUnidade.TabStop = False
        Me.txtUnidade.Tag = ""
        Me.txtUnidade.Text = "UN"
        '
        'txtQtde
        '
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtQtde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtQtde.Location = New System.Drawing.Point(16, 80)
        Me.txtQtde.MaxLength = 50
        Me.txtQtde.Name = "txtQtde"
        Me.txtQtde.ReadOnly = True
        Me.txtQtde.Size = New System.Drawing.Size(56, 20)
        Me.txtQtde.TabIndex = 2
        Me.txtQtde.TabStop = False
        Me.txtQtde.Tag = ""
        Me.txtQtde.Text = "24"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Produto"
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeProduto.Location = New System.Drawing.Point(80, 40)
        Me.txtNomeProduto.MaxLength = 50
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(152, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = ""
        Me.txtNomeProduto.Text = "PRODUTO"
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor3
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.NaoAltera
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.String
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigo.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigo.MaxLength = 13
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(56, 20)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = ""
        Me.txtCodigo.Text = "1"
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(110, 43)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.Enabled = False
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Size = New System.Drawing.Size(86, 19)
        Me.txtDataFim.TabIndex = 1
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 43)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicio.Properties.Enabled = False
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 19)
        Me.txtDataInicio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(110, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(208, 40)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Início"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Flat
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Downward
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(317, 325)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Modern
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Flat
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 452
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton2
        '
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Flat
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Downward
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Shadow
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Light
        Me.PowerButton2.ImageMargins = "5;3;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Modern
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuEscolheProduto, Me.PbMenuImprime, Me.PbMenuExporta})
        Me.PowerButton2.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(120, 30)
        Me.PowerButton2.TabIndex = 455
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "&Operações"
        Me.PowerButton2.TextMargins = "16;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuEscolheProduto
        '
        Me.PbMenuEscolheProduto.Index = 0
        Me.PbMenuEscolheProduto.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.PbMenuEscolheProduto.Text = "Busca Produto"
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 1
        Me.PbMenuImprime.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimeInventario, Me.PbMenuImprimeCompra, Me.PbMenuImprimeSaida, Me.PbMenuImprimeVendaDireta, Me.PbMenuImprimeVendaComposicao, Me.PbMenuImprimeTransferenciaEstoqueSaida, Me.PbMenuImprimeTransferenciaEstoqueEntrada, Me.PbMenuImprimeTransferenciaLojaSaida, Me.PbMenuImprimeTransferenciaLojaEntrada})
        Me.PbMenuImprime.Text = "Imprime"
        '
        'PbMenuImprimeInventario
        '
        Me.PbMenuImprimeInventario.Index = 0
        Me.PbMenuImprimeInventario.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprimeInventario.Text = "Inventários"
        '
        'PbMenuImprimeCompra
        '
        Me.PbMenuImprimeCompra.Index = 1
        Me.PbMenuImprimeCompra.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimeCompra.Text = "Compras"
        '
        'PbMenuImprimeSaida
        '
        Me.PbMenuImprimeSaida.Index = 2
        Me.PbMenuImprimeSaida.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuImprimeSaida.Text = "Saídas"
        '
        'PbMenuImprimeVendaDireta
        '
        Me.PbMenuImprimeVendaDireta.Index = 3
        Me.PbMenuImprimeVendaDireta.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuImprimeVendaDireta.Text = "Vendas Diretas"
        '
        'PbMenuImprimeVendaComposicao
        '
        Me.PbMenuImprimeVendaComposicao.Index = 4
        Me.PbMenuImprimeVendaComposicao.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuImprimeVendaComposicao.Text = "Vendas como Composição"
        '
        'PbMenuImprimeTransferenciaEstoqueSaida
        '
        Me.PbMenuImprimeTransferenciaEstoqueSaida.Index = 5
        Me.PbMenuImprimeTransferenciaEstoqueSaida.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuImprimeTransferenciaEstoqueSaida.Text = "Transferências entre Estoques - Saídas"
        '
        'PbMenuImprimeTransferenciaEstoqueEntrada
        '
        Me.PbMenuImprimeTransferenciaEstoqueEntrada.Index = 6
        Me.PbMenuImprimeTransferenciaEstoqueEntrada.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuImprimeTransferenciaEstoqueEntrada.Text = "Transferências entre Estoques - Entradas"
        '
        'PbMenuImprimeTransferenciaLojaSaida
        '
        Me.PbMenuImprimeTransferenciaLojaSaida.Index = 7
        Me.PbMenuImprimeTransferenciaLojaSaida.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuImprimeTransferenciaLojaSaida.Text = "Transferências entre Lojas - Saídas"
        '
        'PbMenuImprimeTransferenciaLojaEntrada
        '
        Me.PbMenuImprimeTransferenciaLojaEntrada.Index = 8
        Me.PbMenuImprimeTransferenciaLojaEntrada.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuImprimeTransferenciaLojaEntrada.Text = "Transferências entre Lojas - Entradas"
        '
        'PbMenuExporta
        '
        Me.PbMenuExporta.Index = 2
        Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaInventario, Me.PbMenuExportaCompra, Me.PbMenuExportaSaida, Me.PbMenuExportaVendaDireta, Me.PbMenuExportaVendaComposicao, Me.PbMenuExportaTransferenciaEstoqueSaida, Me.PbMenuExportaTransferenciaEstoqueEntrada, Me.PbMenuExportaTransferenciaLojaSaida, Me.PbMenuExportaTransferenciaLojaEntrada})
        Me.PbMenuExporta.Text = "Exporta"
        '
        'PbMenuExportaInventario
        '
        Me.PbMenuExportaInventario.Index = 0
        Me.PbMenuExportaInventario.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaInventarioExcel, Me.PbMenuExportaInventarioHtml, Me.PbMenuExportaInventarioTxt})
        Me.PbMenuExportaInventario.Text = "Inventários"
        '
        'PbMenuExportaInventarioExcel
        '
        Me.PbMenuExportaInventarioExcel.Index = 0
        Me.PbMenuExportaInventarioExcel.Text = "Excel"
        '
        'PbMenuExportaInventarioHtml
        '
        Me.PbMenuExportaInventarioHtml.Index = 1
        Me.PbMenuExportaInventarioHtml.Text = "Html"
        '
        'PbMenuExportaInventarioTxt
        '
        Me.PbMenuExportaInventarioTxt.Index = 2
        Me.PbMenuExportaInventarioTxt.Text = "Txt"
        '
        'PbMenuExportaCompra
        '
        Me.PbMenuExportaCompra.Index = 1
        Me.PbMenuExportaCompra.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaCompraExcel, Me.PbMenuExportaCompraHtml, Me.PbMenuExportaCompraTxt})
        Me.PbMenuExportaCompra.Text = "Compras"
        '
        'PbMenuExportaCompraExcel
        '
        Me.PbMenuExportaCompraExcel.Index = 0
        Me.PbMenuExportaCompraExcel.Text = "Excel"
        '
        'PbMenuExportaCompraHtml
        '
        Me.PbMenuExportaCompraHtml.Index = 1
        Me.PbMenuExportaCompraHtml.Text = "Html"
        '
        'PbMenuExportaCompraTxt
        '
        Me.PbMenuExportaCompraTxt.Index = 2
        Me.PbMenuExportaCompraTxt.Text = "Txt"
        '
        'PbMenuExportaSaida
        '
        Me.PbMenuExportaSaida.Index = 2
        Me.PbMenuExportaSaida.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaSaidaExcel, Me.PbMenuExportaSaidaHtml, Me.PbMenuExportaSaidaTxt})
        Me.PbMenuExportaSaida.Text = "Saídas"
        '
        'PbMenuExportaSaidaExcel
        '
        Me.PbMenuExportaSaidaExcel.Index = 0
        Me.PbMenuExportaSaidaExcel.Text = "Excel"
        '
        'PbMenuExportaSaidaHtml
        '
        Me.PbMenuExportaSaidaHtml.Index = 1
        Me.PbMenuExportaSaidaHtml.Text = "Html"
        '
        'PbMenuExportaSaidaTxt
        '
        Me.PbMenuExportaSaidaTxt.Index = 2
        Me.PbMenuExportaSaidaTxt.Text = "Txt"
        '
        'PbMenuExportaVendaDireta
        '
        Me.PbMenuExportaVendaDireta.Index = 3
        Me.PbMenuExportaVendaDireta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaVendaDiretaExcel, Me.PbMenuExportaVendaDiretaHtml, Me.PbMenuExportaVendaDiretaTxt})
        Me.PbMenuExportaVendaDireta.Text = "Vendas Diretas"
        '
        'PbMenuExportaVendaDiretaExcel
        '
        Me.PbMenuExportaVendaDiretaExcel.Index = 0
        Me.PbMenuExportaVendaDiretaExcel.Text = "Excel"
        '
        'PbMenuExportaVendaDiretaHtml
        '
        Me.PbMenuExportaVendaDiretaHtml.Index = 1
        Me.PbMenuExportaVendaDiretaHtml.Text = "Html"
        '
        'PbMenuExportaVendaDiretaTxt
        '
        Me.PbMenuExportaVendaDiretaTxt.Index = 2
    End Sub

End Class
