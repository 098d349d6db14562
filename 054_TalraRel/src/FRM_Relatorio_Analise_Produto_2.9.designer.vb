Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Analise_Produto_2))
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 24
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
        Me.btMarcarTodos.UseVisualStyleBackColor = False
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
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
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
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtUnidadeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(80, 120)
        Me.txtUnidadeCompra.MaxLength = 50
        Me.txtUnidadeCompra.MostrarMensagem = True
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
        Me.txtQtdeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtQtdeCompra.BackColor = System.Drawing.Color.White
        Me.txtQtdeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtQtdeCompra.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtQtdeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtQtdeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtQtdeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtQtdeCompra.Location = New System.Drawing.Point(16, 120)
        Me.txtQtdeCompra.MaxLength = 50
        Me.txtQtdeCompra.MostrarMensagem = True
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
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtFator.Location = New System.Drawing.Point(160, 80)
        Me.txtFator.MaxLength = 50
        Me.txtFator.MostrarMensagem = True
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
        Me.txtUnidade.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidade.BackColor = System.Drawing.Color.White
        Me.txtUnidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtUnidade.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidade.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtUnidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidade.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUnidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtUnidade.Location = New System.Drawing.Point(80, 80)
        Me.txtUnidade.MaxLength = 50
        Me.txtUnidade.MostrarMensagem = True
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
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtQtde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtQtde.Location = New System.Drawing.Point(16, 80)
        Me.txtQtde.MaxLength = 50
        Me.txtQtde.MostrarMensagem = True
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
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtNomeProduto.Location = New System.Drawing.Point(80, 40)
        Me.txtNomeProduto.MaxLength = 50
        Me.txtNomeProduto.MostrarMensagem = True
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
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulIntenso
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.TextBoxPadrao
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.CpfCnpj
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MicrosoftSansSerif
        Me.txtCodigo.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigo.MaxLength = 14
        Me.txtCodigo.MostrarMensagem = True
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
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataFim.Size = New System.Drawing.Size(86, 20)
        Me.txtDataFim.TabIndex = 1
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 43)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 20)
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
        Me.btFiltrar.UseVisualStyleBackColor = False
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
        'ColDiferencaInventario
        '
        Me.ColDiferencaInventario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDiferencaInventario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDiferencaInventario.AppearanceCell.Options.UseFont = True
        Me.ColDiferencaInventario.AppearanceCell.Options.UseForeColor = True
        Me.ColDiferencaInventario.AppearanceCell.Options.UseTextOptions = True
        Me.ColDiferencaInventario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDiferencaInventario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDiferencaInventario.AppearanceHeader.Options.UseFont = True
        Me.ColDiferencaInventario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDiferencaInventario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDiferencaInventario.Caption = "Diferença"
        Me.ColDiferencaInventario.DisplayFormat.FormatString = "{0:n3}"
        Me.ColDiferencaInventario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDiferencaInventario.FieldName = "Diferença"
        Me.ColDiferencaInventario.Name = "ColDiferencaInventario"
        Me.ColDiferencaInventario.OptionsColumn.AllowEdit = False
        Me.ColDiferencaInventario.OptionsColumn.AllowFocus = False
        Me.ColDiferencaInventario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDiferencaInventario.OptionsColumn.ReadOnly = True
        Me.ColDiferencaInventario.OptionsFilter.AllowAutoFilter = False
        Me.ColDiferencaInventario.OptionsFilter.AllowFilter = False
        Me.ColDiferencaInventario.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Diferença", "{0:n3}")})
        Me.ColDiferencaInventario.Visible = True
        Me.ColDiferencaInventario.VisibleIndex = 3
        Me.ColDiferencaInventario.Width = 202
        '
        'ColQtdeInventarioUnCompra
        '
        Me.ColQtdeInventarioUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeInventarioUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeInventarioUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeInventarioUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeInventarioUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeInventarioUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeInventarioUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeInventarioUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeInventarioUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeInventarioUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeInventarioUnCompra.Caption = "Inventário Un. Compra"
        Me.ColQtdeInventarioUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeInventarioUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeInventarioUnCompra.FieldName = "Inventário Compra"
        Me.ColQtdeInventarioUnCompra.Name = "ColQtdeInventarioUnCompra"
        Me.ColQtdeInventarioUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeInventarioUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeInventarioUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeInventarioUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeInventarioUnCompra.Visible = True
        Me.ColQtdeInventarioUnCompra.VisibleIndex = 2
        Me.ColQtdeInventarioUnCompra.Width = 335
        '
        'ColQtdeInventario
        '
        Me.ColQtdeInventario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeInventario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeInventario.AppearanceCell.Options.UseFont = True
        Me.ColQtdeInventario.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeInventario.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeInventario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeInventario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeInventario.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeInventario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeInventario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeInventario.Caption = "Inventário"
        Me.ColQtdeInventario.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeInventario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeInventario.FieldName = "Inventário"
        Me.ColQtdeInventario.Name = "ColQtdeInventario"
        Me.ColQtdeInventario.OptionsColumn.AllowEdit = False
        Me.ColQtdeInventario.OptionsColumn.AllowFocus = False
        Me.ColQtdeInventario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeInventario.OptionsColumn.ReadOnly = True
        Me.ColQtdeInventario.Visible = True
        Me.ColQtdeInventario.VisibleIndex = 1
        Me.ColQtdeInventario.Width = 216
        '
        'ColDataInventario
        '
        Me.ColDataInventario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataInventario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataInventario.AppearanceCell.Options.UseFont = True
        Me.ColDataInventario.AppearanceCell.Options.UseForeColor = True
        Me.ColDataInventario.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataInventario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataInventario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataInventario.AppearanceHeader.Options.UseFont = True
        Me.ColDataInventario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataInventario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataInventario.Caption = "Data"
        Me.ColDataInventario.FieldName = "Data"
        Me.ColDataInventario.Name = "ColDataInventario"
        Me.ColDataInventario.OptionsColumn.AllowEdit = False
        Me.ColDataInventario.OptionsColumn.AllowFocus = False
        Me.ColDataInventario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataInventario.OptionsColumn.ReadOnly = True
        Me.ColDataInventario.Visible = True
        Me.ColDataInventario.VisibleIndex = 0
        Me.ColDataInventario.Width = 226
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
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuEscolheProduto, Me.btnMenuImprime, Me.btnMenuImprimeInventario, Me.btnMenuImprimeCompra, Me.btnMenuImprimeSaida, Me.btnMenuImprimeVendaDireta, Me.btnMenuImprimeVendaComposicao, Me.btnMenuImprimeTransferenciaEstoqueSaida, Me.btnMenuImprimeTransferenciaEstoqueEntrada, Me.btnMenuImprimeTransferenciaLojaSaida, Me.btnMenuImprimeTransferenciaLojaEntrada, Me.btnMenuExportar, Me.btnMenuExportaInventario, Me.btnMenuExportaCompra, Me.btnMenuExportaSaida, Me.btnMenuExportaVendaDireta, Me.btnMenuExportaVendaComposicao, Me.btnMenuExportaTransferenciaEstoqueSaida, Me.btnMenuExportaTransferenciaEstoqueEntrada, Me.btnMenuExportaTransferenciaLojaSaida, Me.btnMenuExportaTransferenciaLojaEntrada, Me.btnMenuExportaInventarioExcel, Me.btnMenuExportaInventarioHtml, Me.btnMenuExportaInventarioTXT, Me.btnMenuExportaCompraExcel, Me.btnMenuExportaCompraHtml, Me.btnMenuExportaCompraTXT, Me.btnMenuExportaSaidaExcel, Me.btnMenuExportaSaidaHtml, Me.btnMenuExportaSaidaTXT, Me.btnMenuExportaVendaDiretaExcel, Me.btnMenuExportaVendaDiretaHtml, Me.btnMenuExportaVendaDiretaTXT, Me.btnMenuExportaVendaComposicaoExcel, Me.btnMenuExportaVendaComposicaoHtml, Me.btnMenuExportaVendaComposicaoTXT, Me.btnMenuExportaTransferenciaEstoqueSaidaExcel, Me.btnMenuExportaTransferenciaEstoqueSaidaHtml, Me.btnMenuExportaTransferenciaEstoqueSaidaTXT, Me.btnMenuExportaTransferenciaEstoqueEntradaExcel, Me.btnMenuExportaTransferenciaEstoqueEntradaHtml, Me.btnMenuExportaTransferenciaEstoqueEntradaTXT, Me.btnMenuExportaTransferenciaLojaSaidaExcel, Me.btnMenuExportaTransferenciaLojaSaidaHtml, Me.btnMenuExportaTransferenciaLojaSaidaTXT, Me.btnMenuExportaTransferenciaLojaEntradaExcel, Me.btnMenuExportaTransferenciaLojaEntradaHtml, Me.btnMenuExportaTransferenciaLojaEntradaTXT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 109
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEscolheProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEscolheProduto
        '
        Me.btnMenuEscolheProduto.Caption = "Busca Produto"
        Me.btnMenuEscolheProduto.Id = 49
        Me.btnMenuEscolheProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuEscolheProduto.Name = "btnMenuEscolheProduto"
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprime"
        Me.btnMenuImprime.Id = 50
        Me.btnMenuImprime.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeInventario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeCompra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeVendaDireta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeVendaComposicao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeTransferenciaEstoqueSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeTransferenciaEstoqueEntrada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeTransferenciaLojaSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeTransferenciaLojaEntrada)})
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeInventario
        '
        Me.btnMenuImprimeInventario.Caption = "Inventários"
        Me.btnMenuImprimeInventario.Id = 51
        Me.btnMenuImprimeInventario.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprimeInventario.Name = "btnMenuImprimeInventario"
        '
        'btnMenuImprimeCompra
        '
        Me.btnMenuImprimeCompra.Caption = "Compras"
        Me.btnMenuImprimeCompra.Id = 52
        Me.btnMenuImprimeCompra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimeCompra.Name = "btnMenuImprimeCompra"
        '
        'btnMenuImprimeSaida
        '
        Me.btnMenuImprimeSaida.Caption = "Saídas"
        Me.btnMenuImprimeSaida.Id = 53
        Me.btnMenuImprimeSaida.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuImprimeSaida.Name = "btnMenuImprimeSaida"
        '
        'btnMenuImprimeVendaDireta
        '
        Me.btnMenuImprimeVendaDireta.Caption = "Vendas Diretas"
        Me.btnMenuImprimeVendaDireta.Id = 54
        Me.btnMenuImprimeVendaDireta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuImprimeVendaDireta.Name = "btnMenuImprimeVendaDireta"
        '
        'btnMenuImprimeVendaComposicao
        '
        Me.btnMenuImprimeVendaComposicao.Caption = "Vendas Como Composição"
        Me.btnMenuImprimeVendaComposicao.Id = 55
        Me.btnMenuImprimeVendaComposicao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuImprimeVendaComposicao.Name = "btnMenuImprimeVendaComposicao"
        '
        'btnMenuImprimeTransferenciaEstoqueSaida
        '
        Me.btnMenuImprimeTransferenciaEstoqueSaida.Caption = "Transferências entre Estoques - Saídas"
        Me.btnMenuImprimeTransferenciaEstoqueSaida.Id = 56
        Me.btnMenuImprimeTransferenciaEstoqueSaida.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuImprimeTransferenciaEstoqueSaida.Name = "btnMenuImprimeTransferenciaEstoqueSaida"
        '
        'btnMenuImprimeTransferenciaEstoqueEntrada
        '
        Me.btnMenuImprimeTransferenciaEstoqueEntrada.Caption = "Transferências entre Estoques - Entradas"
        Me.btnMenuImprimeTransferenciaEstoqueEntrada.Id = 57
        Me.btnMenuImprimeTransferenciaEstoqueEntrada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuImprimeTransferenciaEstoqueEntrada.Name = "btnMenuImprimeTransferenciaEstoqueEntrada"
        '
        'btnMenuImprimeTransferenciaLojaSaida
        '
        Me.btnMenuImprimeTransferenciaLojaSaida.Caption = "Transferências entre Lojas -  Saídas"
        Me.btnMenuImprimeTransferenciaLojaSaida.Id = 58
        Me.btnMenuImprimeTransferenciaLojaSaida.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuImprimeTransferenciaLojaSaida.Name = "btnMenuImprimeTransferenciaLojaSaida"
        '
        'btnMenuImprimeTransferenciaLojaEntrada
        '
        Me.btnMenuImprimeTransferenciaLojaEntrada.Caption = "Transferências entre Lojas - Entradas"
        Me.btnMenuImprimeTransferenciaLojaEntrada.Id = 59
    End Sub

End Class
