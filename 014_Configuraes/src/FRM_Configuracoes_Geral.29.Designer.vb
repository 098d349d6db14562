Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        GridView2.Appearance.Preview.Options.UseBackColor = True
        GridView2.Appearance.Preview.Options.UseForeColor = True
        GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        GridView2.Appearance.Row.Options.UseBackColor = True
        GridView2.Appearance.Row.Options.UseFont = True
        GridView2.Appearance.Row.Options.UseForeColor = True
        GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        GridView2.Appearance.VertLine.Options.UseBackColor = True
        GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Data, Me.Col_Operador, Me.Col_Nome, Me.Col_Caixa})
        GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        GridView2.GridControl = Me.GridControl1
        GridView2.GroupCount = 1
        GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        GridView2.GroupRowHeight = 0
        GridView2.Name = "GridView2"
        GridView2.OptionsBehavior.AutoExpandAllGroups = True
        GridView2.OptionsMenu.EnableGroupPanelMenu = False
        GridView2.OptionsNavigation.EnterMoveNextColumn = True
        GridView2.OptionsNavigation.UseTabKey = False
        GridView2.OptionsPrint.PrintDetails = True
        GridView2.OptionsPrint.PrintFilterInfo = True
        GridView2.OptionsPrint.PrintPreview = True
        GridView2.OptionsView.EnableAppearanceEvenRow = True
        GridView2.OptionsView.EnableAppearanceOddRow = True
        GridView2.OptionsView.ShowFooter = True
        GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        GridView2.OptionsView.ShowIndicator = False
        GridView2.PaintStyleName = "MixedXP"
        GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Data, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Data
        '
        Col_Data.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Col_Data.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Col_Data.AppearanceCell.Options.UseFont = True
        Col_Data.AppearanceCell.Options.UseForeColor = True
        Col_Data.AppearanceCell.Options.UseTextOptions = True
        Col_Data.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Data.AppearanceHeader.Options.UseTextOptions = True
        Col_Data.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Data.Caption = "Data Alteraçao"
        Col_Data.DisplayFormat.FormatString = "G"
        Col_Data.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Col_Data.FieldName = "Data Atualização"
        Col_Data.Name = "Col_Data"
        Col_Data.OptionsColumn.AllowEdit = False
        Col_Data.OptionsColumn.AllowFocus = False
        Col_Data.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Col_Data.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Col_Data.OptionsColumn.ReadOnly = True
        Col_Data.OptionsFilter.AllowAutoFilter = False
        Col_Data.OptionsFilter.AllowFilter = False
        Col_Data.Visible = True
        Col_Data.VisibleIndex = 0
        Col_Data.Width = 121
        '
        'Col_Operador
        '
        Col_Operador.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Col_Operador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Col_Operador.AppearanceCell.Options.UseFont = True
        Col_Operador.AppearanceCell.Options.UseForeColor = True
        Col_Operador.AppearanceCell.Options.UseTextOptions = True
        Col_Operador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Operador.AppearanceHeader.Options.UseTextOptions = True
        Col_Operador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Operador.Caption = "Operador"
        Col_Operador.FieldName = "Código Operador"
        Col_Operador.Name = "Col_Operador"
        Col_Operador.OptionsColumn.AllowEdit = False
        Col_Operador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Col_Operador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Col_Operador.OptionsColumn.ReadOnly = True
        Col_Operador.OptionsFilter.AllowAutoFilter = False
        Col_Operador.OptionsFilter.AllowFilter = False
        Col_Operador.Visible = True
        Col_Operador.VisibleIndex = 0
        Col_Operador.Width = 156
        '
        'Col_Nome
        '
        Col_Nome.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Col_Nome.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Col_Nome.AppearanceCell.Options.UseFont = True
        Col_Nome.AppearanceCell.Options.UseForeColor = True
        Col_Nome.AppearanceCell.Options.UseTextOptions = True
        Col_Nome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Nome.AppearanceHeader.Options.UseTextOptions = True
        Col_Nome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Nome.Caption = "Nome Operador"
        Col_Nome.FieldName = "Operador"
        Col_Nome.Name = "Col_Nome"
        Col_Nome.OptionsColumn.AllowEdit = False
        Col_Nome.OptionsColumn.AllowFocus = False
        Col_Nome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Col_Nome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Col_Nome.OptionsColumn.ReadOnly = True
        Col_Nome.OptionsFilter.AllowAutoFilter = False
        Col_Nome.OptionsFilter.AllowFilter = False
        Col_Nome.Visible = True
        Col_Nome.VisibleIndex = 1
        Col_Nome.Width = 356
        '
        'Col_Caixa
        '
        Col_Caixa.AppearanceCell.Options.UseTextOptions = True
        Col_Caixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Caixa.AppearanceHeader.Options.UseTextOptions = True
        Col_Caixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Col_Caixa.Caption = "Nº Caixa"
        Col_Caixa.FieldName = "Nº Caixa"
        Col_Caixa.Name = "Col_Caixa"
        Col_Caixa.OptionsColumn.AllowEdit = False
        Col_Caixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Col_Caixa.OptionsColumn.ReadOnly = True
        Col_Caixa.OptionsFilter.AllowAutoFilter = False
        Col_Caixa.OptionsFilter.AllowFilter = False
        Col_Caixa.Visible = True
        Col_Caixa.VisibleIndex = 2
        Col_Caixa.Width = 230
        '
        'RepositoryItemCalcEdit2
        '
        RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        RepositoryItemCalcEdit2.AutoHeight = False
        RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        RepositoryItemLookUpEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        RepositoryItemLookUpEdit1.AppearanceDisabled.Options.UseFont = True
        RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        RepositoryItemLookUpEdit1.AutoHeight = False
        RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Tipo Pagamento", "Forma Pagamento", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cartao", "Cartão", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ticket", "Ticket", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Pagamento", "Código C/T", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        RepositoryItemLookUpEdit1.NullText = ""
        RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        RepositoryItemLookUpEdit1.ShowFooter = False
        RepositoryItemLookUpEdit1.ShowHeader = False
        RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit1
        '
        RepositoryItemCheckEdit1.AutoHeight = False
        RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridView3
        '
        GridView3.GridControl = Me.GridControl1
        GridView3.Name = "GridView3"
        '
        'txtNomeOperador
        '
        Me.txtNomeOperador.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeOperador.BackColor = System.Drawing.Color.White
        Me.txtNomeOperador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtNomeOperador.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeOperador.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNomeOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeOperador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeOperador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNomeOperador.Location = New System.Drawing.Point(104, 464)
        Me.txtNomeOperador.MaxLength = 100
        Me.txtNomeOperador.MostrarMensagem = True
        Me.txtNomeOperador.Name = "txtNomeOperador"
        Me.txtNomeOperador.ReadOnly = True
        Me.txtNomeOperador.Size = New System.Drawing.Size(288, 20)
        Me.txtNomeOperador.TabIndex = 307
        '
        'txtOperador
        '
        Me.txtOperador.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtOperador.BackColor = System.Drawing.Color.White
        Me.txtOperador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtOperador.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtOperador.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Maiusculo
        Me.txtOperador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtOperador.Location = New System.Drawing.Point(104, 432)
        Me.txtOperador.MaxLength = 8
        Me.txtOperador.MostrarMensagem = True
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.ReadOnly = True
        Me.txtOperador.Size = New System.Drawing.Size(128, 20)
        Me.txtOperador.TabIndex = 306
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Location = New System.Drawing.Point(32, 432)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 20)
        Me.lblOperador.TabIndex = 308
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeOperador
        '
        Me.lblNomeOperador.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeOperador.Location = New System.Drawing.Point(52, 464)
        Me.lblNomeOperador.Name = "lblNomeOperador"
        Me.lblNomeOperador.Size = New System.Drawing.Size(104, 20)
        Me.lblNomeOperador.TabIndex = 309
        Me.lblNomeOperador.Text = "Nome:"
        Me.lblNomeOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Combo
        '
        Me.TabPage_Config_Combo.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Combo.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Combo.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Combo.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Combo.Controls.Add(Me.GroupBox8)
        Me.TabPage_Config_Combo.Name = "TabPage_Config_Combo"
        Me.TabPage_Config_Combo.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Combo.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Combo.Text = "Combo"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label105)
        Me.GroupBox8.Controls.Add(Me.cboPrioridade_Combo)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox8.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(772, 491)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Configurações Para Combo"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.Color.Navy
        Me.Label105.Location = New System.Drawing.Point(7, 30)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(294, 13)
        Me.Label105.TabIndex = 7
        Me.Label105.Text = "Quando a Venda Contemplar Mais de 1 Combo, Priorizar Por"
        '
        'cboPrioridade_Combo
        '
        Me.cboPrioridade_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridade_Combo.ForeColor = System.Drawing.Color.Navy
        Me.cboPrioridade_Combo.Location = New System.Drawing.Point(317, 27)
        Me.cboPrioridade_Combo.MaxLength = 2
        Me.cboPrioridade_Combo.Name = "cboPrioridade_Combo"
        Me.cboPrioridade_Combo.Size = New System.Drawing.Size(262, 22)
        Me.cboPrioridade_Combo.TabIndex = 6
        '
        'TabPage_Config_Rede
        '
        Me.TabPage_Config_Rede.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Rede.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Rede.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Rede.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Rede.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Rede.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Rede.Controls.Add(Me.gboxRede)
        Me.TabPage_Config_Rede.Name = "TabPage_Config_Rede"
        Me.TabPage_Config_Rede.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Rede.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Rede.Text = "&Rede"
        '
        'gboxRede
        '
        Me.gboxRede.Controls.Add(Me.Label4)
        Me.gboxRede.Controls.Add(Me.txtRede_Servidor_Local)
        Me.gboxRede.Controls.Add(Me.Label29)
        Me.gboxRede.Controls.Add(Me.txtRede_Servidor_Auxiliar)
        Me.gboxRede.Controls.Add(Me.txtRede_Servidor)
        Me.gboxRede.Controls.Add(Me.Label27)
        Me.gboxRede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxRede.Location = New System.Drawing.Point(10, 10)
        Me.gboxRede.Name = "gboxRede"
        Me.gboxRede.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gboxRede.Size = New System.Drawing.Size(772, 491)
        Me.gboxRede.TabIndex = 0
        Me.gboxRede.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 20)
        Me.Label4.TabIndex = 291
        Me.Label4.Text = "Servidor Local:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRede_Servidor_Local
        '
        Me.txtRede_Servidor_Local.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor_Local.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtRede_Servidor_Local.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor_Local.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtRede_Servidor_Local.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRede_Servidor_Local.ForeColor = System.Drawing.Color.Navy
        Me.txtRede_Servidor_Local.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRede_Servidor_Local.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtRede_Servidor_Local.Location = New System.Drawing.Point(128, 48)
        Me.txtRede_Servidor_Local.MaxLength = 100
        Me.txtRede_Servidor_Local.MostrarMensagem = True
        Me.txtRede_Servidor_Local.Name = "txtRede_Servidor_Local"
        Me.txtRede_Servidor_Local.Size = New System.Drawing.Size(192, 20)
        Me.txtRede_Servidor_Local.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(16, 80)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 20)
        Me.Label29.TabIndex = 289
        Me.Label29.Text = "Servidor Auxiliar:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Visible = False
        '
        'txtRede_Servidor_Auxiliar
        '
        Me.txtRede_Servidor_Auxiliar.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor_Auxiliar.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtRede_Servidor_Auxiliar.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor_Auxiliar.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtRede_Servidor_Auxiliar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRede_Servidor_Auxiliar.ForeColor = System.Drawing.Color.Navy
        Me.txtRede_Servidor_Auxiliar.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRede_Servidor_Auxiliar.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtRede_Servidor_Auxiliar.Location = New System.Drawing.Point(128, 80)
        Me.txtRede_Servidor_Auxiliar.MaxLength = 100
        Me.txtRede_Servidor_Auxiliar.MostrarMensagem = True
        Me.txtRede_Servidor_Auxiliar.Name = "txtRede_Servidor_Auxiliar"
        Me.txtRede_Servidor_Auxiliar.Size = New System.Drawing.Size(192, 20)
        Me.txtRede_Servidor_Auxiliar.TabIndex = 2
        Me.txtRede_Servidor_Auxiliar.Visible = False
        '
        'txtRede_Servidor
        '
        Me.txtRede_Servidor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtRede_Servidor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtRede_Servidor.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtRede_Servidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRede_Servidor.ForeColor = System.Drawing.Color.Navy
        Me.txtRede_Servidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRede_Servidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtRede_Servidor.Location = New System.Drawing.Point(128, 16)
        Me.txtRede_Servidor.MaxLength = 100
        Me.txtRede_Servidor.MostrarMensagem = True
        Me.txtRede_Servidor.Name = "txtRede_Servidor"
        Me.txtRede_Servidor.Size = New System.Drawing.Size(192, 20)
        Me.txtRede_Servidor.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(16, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(168, 20)
        Me.Label27.TabIndex = 288
        Me.Label27.Text = "Servidor Rede:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Financeiro
        '
        Me.TabPage_Config_Financeiro.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Financeiro.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Financeiro.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Financeiro.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Financeiro.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Financeiro.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Financeiro.Controls.Add(Me.StiGroupBox8)
        Me.TabPage_Config_Financeiro.Name = "TabPage_Config_Financeiro"
        Me.TabPage_Config_Financeiro.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Financeiro.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Financeiro.Text = "Financei&ro"
        '
        'StiGroupBox8
        '
        Me.StiGroupBox8.Controls.Add(Me.chkFinanceiro_Usar_Controle)
        Me.StiGroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox8.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox8.Name = "StiGroupBox8"
        Me.StiGroupBox8.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox8.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox8.TabIndex = 0
        Me.StiGroupBox8.TabStop = False
        '
        'chkFinanceiro_Usar_Controle
        '
        Me.chkFinanceiro_Usar_Controle.Location = New System.Drawing.Point(16, 16)
        Me.chkFinanceiro_Usar_Controle.Name = "chkFinanceiro_Usar_Controle"
        Me.chkFinanceiro_Usar_Controle.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFinanceiro_Usar_Controle.Properties.Appearance.Options.UseForeColor = True
        Me.chkFinanceiro_Usar_Controle.Properties.Caption = "Usar Controle Financeiro"
        Me.chkFinanceiro_Usar_Controle.Size = New System.Drawing.Size(184, 19)
        Me.chkFinanceiro_Usar_Controle.TabIndex = 0
        Me.chkFinanceiro_Usar_Controle.ToolTip = "Habilita o uso de contas financeiras no sistema."
        Me.chkFinanceiro_Usar_Controle.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Conecta
        '
        Me.TabPage_Config_Conecta.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Conecta.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Conecta.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Conecta.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Conecta.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Conecta.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Conecta.Controls.Add(Me.gboxConectaLogin)
        Me.TabPage_Config_Conecta.Name = "TabPage_Config_Conecta"
        Me.TabPage_Config_Conecta.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Conecta.PageVisible = False
        Me.TabPage_Config_Conecta.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Conecta.Text = "Bematech Conecta"
        '
        'gboxConectaLogin
        '
        Me.gboxConectaLogin.Controls.Add(Me.StiGroupBox34)
        Me.gboxConectaLogin.Controls.Add(Me.StiGroupBox33)
        Me.gboxConectaLogin.Controls.Add(Me.btnTestarLoginConecta)
        Me.gboxConectaLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxConectaLogin.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxConectaLogin.Location = New System.Drawing.Point(10, 10)
        Me.gboxConectaLogin.Name = "gboxConectaLogin"
        Me.gboxConectaLogin.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gboxConectaLogin.Size = New System.Drawing.Size(772, 491)
        Me.gboxConectaLogin.TabIndex = 2
        Me.gboxConectaLogin.TabStop = False
        Me.gboxConectaLogin.Text = "Bematech Conecta"
        '
        'StiGroupBox34
        '
        Me.StiGroupBox34.Controls.Add(Me.txtUsuarioConecta)
        Me.StiGroupBox34.Controls.Add(Me.txtSenhaConecta)
        Me.StiGroupBox34.Controls.Add(Me.TextoNumerico2)
        Me.StiGroupBox34.Controls.Add(Me.Label84)
        Me.StiGroupBox34.Controls.Add(Me.Label83)
        Me.StiGroupBox34.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox34.Location = New System.Drawing.Point(16, 24)
        Me.StiGroupBox34.Name = "StiGroupBox34"
        Me.StiGroupBox34.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox34.Size = New System.Drawing.Size(400, 120)
        Me.StiGroupBox34.TabIndex = 262
        Me.StiGroupBox34.TabStop = False
        Me.StiGroupBox34.Text = "Informações de Login"
        '
        'txtUsuarioConecta
        '
        Me.txtUsuarioConecta.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUsuarioConecta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtUsuarioConecta.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUsuarioConecta.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtUsuarioConecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioConecta.ForeColor = System.Drawing.Color.Navy
        Me.txtUsuarioConecta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUsuarioConecta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Senha
        Me.txtUsuarioConecta.Location = New System.Drawing.Point(120, 38)
        Me.txtUsuarioConecta.MaxLength = 100
        Me.txtUsuarioConecta.MostrarMensagem = True
        Me.txtUsuarioConecta.Name = "txtUsuarioConecta"
        Me.txtUsuarioConecta.Size = New System.Drawing.Size(256, 20)
        Me.txtUsuarioConecta.TabIndex = 259
        Me.txtUsuarioConecta.Tag = ""
        '
        'txtSenhaConecta
        '
        Me.txtSenhaConecta.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSenhaConecta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtSenhaConecta.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSenhaConecta.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtSenhaConecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaConecta.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaConecta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSenhaConecta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSenhaConecta.Location = New System.Drawing.Point(120, 70)
        Me.txtSenhaConecta.MaxLength = 100
        Me.txtSenhaConecta.MostrarMensagem = True
        Me.txtSenhaConecta.Name = "txtSenhaConecta"
        Me.txtSenhaConecta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaConecta.Size = New System.Drawing.Size(256, 20)
        Me.txtSenhaConecta.TabIndex = 260
        Me.txtSenhaConecta.Tag = ""
        '
        'TextoNumerico2
        '
        Me.TextoNumerico2.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.TextoNumerico2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.TextoNumerico2.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.TextoNumerico2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.TextoNumerico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumerico2.ForeColor = System.Drawing.Color.Navy
        Me.TextoNumerico2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.TextoNumerico2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Senha
        Me.TextoNumerico2.Location = New System.Drawing.Point(120, 38)
        Me.TextoNumerico2.MaxLength = 100
        Me.TextoNumerico2.MostrarMensagem = True
        Me.TextoNumerico2.Name = "TextoNumerico2"
        Me.TextoNumerico2.Size = New System.Drawing.Size(256, 20)
        Me.TextoNumerico2.TabIndex = 259
        Me.TextoNumerico2.Tag = ""
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Navy
        Me.Label84.Location = New System.Drawing.Point(16, 38)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(112, 20)
        Me.Label84.TabIndex = 261
        Me.Label84.Text = "Usuário"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Navy
        Me.Label83.Location = New System.Drawing.Point(16, 70)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(96, 20)
        Me.Label83.TabIndex = 262
        Me.Label83.Text = "Senha"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiGroupBox33
        '
        Me.StiGroupBox33.Controls.Add(Me.txtDominioConectaProxy)
        Me.StiGroupBox33.Controls.Add(Me.lblDominioConectaProxy)
        Me.StiGroupBox33.Controls.Add(Me.txtSenhaConectaProxy)
        Me.StiGroupBox33.Controls.Add(Me.lblSenhaConectaProxy)
        Me.StiGroupBox33.Controls.Add(Me.txtUsuarioConectaProxy)
        Me.StiGroupBox33.Controls.Add(Me.lblUsuarioConectaProxy)
        Me.StiGroupBox33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox33.Location = New System.Drawing.Point(16, 160)
        Me.StiGroupBox33.Name = "StiGroupBox33"
        Me.StiGroupBox33.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox33.Size = New System.Drawing.Size(400, 144)
        Me.StiGroupBox33.TabIndex = 261
        Me.StiGroupBox33.TabStop = False
        Me.StiGroupBox33.Text = "Proxy"
        '
        'txtDominioConectaProxy
        '
        Me.txtDominioConectaProxy.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDominioConectaProxy.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtDominioConectaProxy.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDominioConectaProxy.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtDominioConectaProxy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDominioConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.txtDominioConectaProxy.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtDominioConectaProxy.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Senha
        Me.txtDominioConectaProxy.Location = New System.Drawing.Point(120, 104)
        Me.txtDominioConectaProxy.MaxLength = 100
        Me.txtDominioConectaProxy.MostrarMensagem = True
        Me.txtDominioConectaProxy.Name = "txtDominioConectaProxy"
        Me.txtDominioConectaProxy.Size = New System.Drawing.Size(256, 20)
        Me.txtDominioConectaProxy.TabIndex = 263
        Me.txtDominioConectaProxy.Tag = ""
        '
        'lblDominioConectaProxy
        '
        Me.lblDominioConectaProxy.BackColor = System.Drawing.Color.Transparent
        Me.lblDominioConectaProxy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDominioConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.lblDominioConectaProxy.Location = New System.Drawing.Point(16, 104)
        Me.lblDominioConectaProxy.Name = "lblDominioConectaProxy"
        Me.lblDominioConectaProxy.Size = New System.Drawing.Size(96, 20)
        Me.lblDominioConectaProxy.TabIndex = 264
        Me.lblDominioConectaProxy.Text = "Domínio"
        Me.lblDominioConectaProxy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenhaConectaProxy
        '
        Me.txtSenhaConectaProxy.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSenhaConectaProxy.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtSenhaConectaProxy.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSenhaConectaProxy.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtSenhaConectaProxy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaConectaProxy.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSenhaConectaProxy.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSenhaConectaProxy.Location = New System.Drawing.Point(120, 70)
        Me.txtSenhaConectaProxy.MaxLength = 100
        Me.txtSenhaConectaProxy.MostrarMensagem = True
        Me.txtSenhaConectaProxy.Name = "txtSenhaConectaProxy"
        Me.txtSenhaConectaProxy.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaConectaProxy.Size = New System.Drawing.Size(256, 20)
        Me.txtSenhaConectaProxy.TabIndex = 260
        Me.txtSenhaConectaProxy.Tag = ""
        '
        'lblSenhaConectaProxy
        '
        Me.lblSenhaConectaProxy.BackColor = System.Drawing.Color.Transparent
        Me.lblSenhaConectaProxy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSenhaConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.lblSenhaConectaProxy.Location = New System.Drawing.Point(16, 70)
        Me.lblSenhaConectaProxy.Name = "lblSenhaConectaProxy"
        Me.lblSenhaConectaProxy.Size = New System.Drawing.Size(96, 20)
        Me.lblSenhaConectaProxy.TabIndex = 262
        Me.lblSenhaConectaProxy.Text = "Senha"
        Me.lblSenhaConectaProxy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsuarioConectaProxy
        '
        Me.txtUsuarioConectaProxy.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUsuarioConectaProxy.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatório
        Me.txtUsuarioConectaProxy.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUsuarioConectaProxy.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtUsuarioConectaProxy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.txtUsuarioConectaProxy.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUsuarioConectaProxy.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Senha
        Me.txtUsuarioConectaProxy.Location = New System.Drawing.Point(120, 38)
        Me.txtUsuarioConectaProxy.MaxLength = 100
        Me.txtUsuarioConectaProxy.MostrarMensagem = True
        Me.txtUsuarioConectaProxy.Name = "txtUsuarioConectaProxy"
        Me.txtUsuarioConectaProxy.Size = New System.Drawing.Size(256, 20)
        Me.txtUsuarioConectaProxy.TabIndex = 259
        Me.txtUsuarioConectaProxy.Tag = ""
        '
        'lblUsuarioConectaProxy
        '
        Me.lblUsuarioConectaProxy.BackColor = System.Drawing.Color.Transparent
        Me.lblUsuarioConectaProxy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuarioConectaProxy.ForeColor = System.Drawing.Color.Navy
        Me.lblUsuarioConectaProxy.Location = New System.Drawing.Point(16, 38)
        Me.lblUsuarioConectaProxy.Name = "lblUsuarioConectaProxy"
        Me.lblUsuarioConectaProxy.Size = New System.Drawing.Size(112, 20)
        Me.lblUsuarioConectaProxy.TabIndex = 261
        Me.lblUsuarioConectaProxy.Text = "Usuário"
        Me.lblUsuarioConectaProxy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTestarLoginConecta
        '
        Me.btnTestarLoginConecta.BackColor = System.Drawing.Color.Transparent
        Me.btnTestarLoginConecta.ForeColor = System.Drawing.SystemColors.Desktop
    End Sub

End Class
