Partial Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Analise_Produto))
        gbxProdutos.Controls.Add(txtCodigoFim)
        gbxProdutos.Controls.Add(lblCodigoinicio)
        gbxProdutos.Controls.Add(txtCodigoInicio)
        gbxProdutos.Controls.Add(chkIntervaloCodigos)
        gbxProdutos.ForeColor = System.Drawing.Color.RoyalBlue
        gbxProdutos.Location = New System.Drawing.Point(8, 32)
        gbxProdutos.Name = "gbxProdutos"
        gbxProdutos.Size = New System.Drawing.Size(256, 72)
        gbxProdutos.TabIndex = 266
        gbxProdutos.TabStop = False
        gbxProdutos.Text = " por Código"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Label6.Location = New System.Drawing.Point(128, 40)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(10, 16)
        Label6.TabIndex = 271
        Label6.Text = "a"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCodigoFim
        '
        lblCodigoFim.BackColor = System.Drawing.Color.Transparent
        lblCodigoFim.ForeColor = System.Drawing.SystemColors.ControlText
        lblCodigoFim.Location = New System.Drawing.Point(152, 24)
        lblCodigoFim.Name = "lblCodigoFim"
        lblCodigoFim.Size = New System.Drawing.Size(48, 16)
        lblCodigoFim.TabIndex = 270
        lblCodigoFim.Text = "Fim"
        '
        'txtCodigoFim
        '
        txtCodigoFim.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        txtCodigoFim.BackColor = System.Drawing.Color.White
        txtCodigoFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        txtCodigoFim.EnterTab = Controles.TextoNumerico.SimNao.Sim
        txtCodigoFim.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        txtCodigoFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigoFim.ForeColor = System.Drawing.Color.Navy
        txtCodigoFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Generico_1
        txtCodigoFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        txtCodigoFim.Location = New System.Drawing.Point(152, 40)
        txtCodigoFim.MaxLength = 100
        txtCodigoFim.Name = "txtCodigoFim"
        txtCodigoFim.Size = New System.Drawing.Size(80, 20)
        txtCodigoFim.TabIndex = 269
        txtCodigoFim.Tag = "OBRIGATORIO"
        txtCodigoFim.Text = "1"
        '
        'lblCodigoinicio
        '
        lblCodigoinicio.BackColor = System.Drawing.Color.Transparent
        lblCodigoinicio.ForeColor = System.Drawing.SystemColors.ControlText
        lblCodigoinicio.Location = New System.Drawing.Point(40, 24)
        lblCodigoinicio.Name = "lblCodigoinicio"
        lblCodigoinicio.Size = New System.Drawing.Size(48, 16)
        lblCodigoinicio.TabIndex = 268
        lblCodigoinicio.Text = "Início"
        '
        'txtCodigoInicio
        '
        txtCodigoInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        txtCodigoInicio.BackColor = System.Drawing.Color.White
        txtCodigoInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        txtCodigoInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        txtCodigoInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        txtCodigoInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigoInicio.ForeColor = System.Drawing.Color.Navy
        txtCodigoInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Generico_1
        txtCodigoInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        txtCodigoInicio.Location = New System.Drawing.Point(40, 40)
        txtCodigoInicio.MaxLength = 100
        txtCodigoInicio.Name = "txtCodigoInicio"
        txtCodigoInicio.Size = New System.Drawing.Size(80, 20)
        txtCodigoInicio.TabIndex = 268
        txtCodigoInicio.Tag = "OBRIGATORIO"
        txtCodigoInicio.Text = "1"
        '
        'chkIntervaloCodigos
        '
        chkIntervaloCodigos.EditValue = True
        chkIntervaloCodigos.Location = New System.Drawing.Point(8, 40)
        chkIntervaloCodigos.Name = "chkIntervaloCodigos"
        '
        'chkIntervaloCodigos.Properties
        '
        chkIntervaloCodigos.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkIntervaloCodigos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        chkIntervaloCodigos.Properties.Appearance.Options.UseFont = True
        chkIntervaloCodigos.Properties.Appearance.Options.UseForeColor = True
        chkIntervaloCodigos.Properties.Caption = ""
        chkIntervaloCodigos.Size = New System.Drawing.Size(16, 19)
        chkIntervaloCodigos.TabIndex = 267
        '
        'OutlookPanelPeriodo
        '
        OutlookPanelPeriodo.Collapsed = True
        OutlookPanelPeriodo.Controls.Add(chkTotalizadorParcial)
        OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 180)
        OutlookPanelPeriodo.TabIndex = 0
        OutlookPanelPeriodo.Text = "Período"
        '
        'chkTotalizadorParcial
        '
        chkTotalizadorParcial.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right))
        chkTotalizadorParcial.Controls.Add(chkTotalizadoParcial)
        chkTotalizadorParcial.Controls.Add(chkSaidaDetalhada)
        chkTotalizadorParcial.Controls.Add(Label1)
        chkTotalizadorParcial.Controls.Add(txtDataInicio)
        chkTotalizadorParcial.Controls.Add(Label3)
        chkTotalizadorParcial.Controls.Add(btFiltrar)
        chkTotalizadorParcial.Controls.Add(txtDataFim)
        chkTotalizadorParcial.Controls.Add(Label2)
        chkTotalizadorParcial.Controls.Add(chkEntradaDetalhada)
        chkTotalizadorParcial.Controls.Add(chkPeriodo)
        chkTotalizadorParcial.Location = New System.Drawing.Point(8, 24)
        chkTotalizadorParcial.Name = "chkTotalizadorParcial"
        chkTotalizadorParcial.Size = New System.Drawing.Size(256, 146)
        chkTotalizadorParcial.TabIndex = 0
        chkTotalizadorParcial.TabStop = False
        '
        'chkTotalizadoParcial
        '
        chkTotalizadoParcial.EditValue = True
        chkTotalizadoParcial.Location = New System.Drawing.Point(16, 120)
        chkTotalizadoParcial.Name = "chkTotalizadoParcial"
        '
        'chkTotalizadoParcial.Properties
        '
        chkTotalizadoParcial.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkTotalizadoParcial.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        chkTotalizadoParcial.Properties.Appearance.Options.UseFont = True
        chkTotalizadoParcial.Properties.Appearance.Options.UseForeColor = True
        chkTotalizadoParcial.Properties.Caption = "Totalizador Parcial"
        chkTotalizadoParcial.Size = New System.Drawing.Size(128, 19)
        chkTotalizadoParcial.TabIndex = 5
        '
        'chkSaidaDetalhada
        '
        chkSaidaDetalhada.EditValue = True
        chkSaidaDetalhada.Location = New System.Drawing.Point(16, 96)
        chkSaidaDetalhada.Name = "chkSaidaDetalhada"
        '
        'chkSaidaDetalhada.Properties
        '
        chkSaidaDetalhada.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSaidaDetalhada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        chkSaidaDetalhada.Properties.Appearance.Options.UseFont = True
        chkSaidaDetalhada.Properties.Appearance.Options.UseForeColor = True
        chkSaidaDetalhada.Properties.Caption = "Saídas Detalhadas"
        chkSaidaDetalhada.Size = New System.Drawing.Size(128, 19)
        chkSaidaDetalhada.TabIndex = 4
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Location = New System.Drawing.Point(107, 32)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(32, 16)
        Label1.TabIndex = 14
        Label1.Text = "a"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDataInicio
        '
        txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        txtDataInicio.EnterMoveNextControl = True
        txtDataInicio.Location = New System.Drawing.Point(16, 32)
        txtDataInicio.Name = "txtDataInicio"
        '
        'txtDataInicio.Properties
        '
        txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
        txtDataInicio.Properties.Appearance.Options.UseFont = True
        txtDataInicio.Properties.Appearance.Options.UseForeColor = True
        txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtDataInicio.Properties.Enabled = False
        txtDataInicio.Properties.Mask.BeepOnError = True
        txtDataInicio.Properties.ValidateOnEnterKey = True
        txtDataInicio.Size = New System.Drawing.Size(88, 21)
        txtDataInicio.TabIndex = 0
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Location = New System.Drawing.Point(16, 16)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(48, 16)
        Label3.TabIndex = 13
        Label3.Text = "Início"
        '
        'btFiltrar
        '
        btFiltrar.BackColor = System.Drawing.Color.Transparent
        btFiltrar.Image = Nothing
        btFiltrar.Location = New System.Drawing.Point(184, 64)
        btFiltrar.Name = "btFiltrar"
        btFiltrar.Size = New System.Drawing.Size(48, 22)
        btFiltrar.TabIndex = 2
        btFiltrar.Text = "Filtrar"
        '
        'txtDataFim
        '
        txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        txtDataFim.EnterMoveNextControl = True
        txtDataFim.Location = New System.Drawing.Point(144, 32)
        txtDataFim.Name = "txtDataFim"
        '
        'txtDataFim.Properties
        '
        txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        txtDataFim.Properties.Appearance.Options.UseFont = True
        txtDataFim.Properties.Appearance.Options.UseForeColor = True
        txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtDataFim.Properties.Enabled = False
        txtDataFim.Properties.Mask.BeepOnError = True
        txtDataFim.Properties.ValidateOnEnterKey = True
        txtDataFim.Size = New System.Drawing.Size(88, 21)
        txtDataFim.TabIndex = 1
        '
        'Label2
        '
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Location = New System.Drawing.Point(144, 16)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(32, 16)
        Label2.TabIndex = 10
        Label2.Text = "Fim"
        '
        'chkEntradaDetalhada
        '
        chkEntradaDetalhada.EditValue = True
        chkEntradaDetalhada.Location = New System.Drawing.Point(16, 72)
        chkEntradaDetalhada.Name = "chkEntradaDetalhada"
        '
        'chkEntradaDetalhada.Properties
        '
        chkEntradaDetalhada.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkEntradaDetalhada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        chkEntradaDetalhada.Properties.Appearance.Options.UseFont = True
        chkEntradaDetalhada.Properties.Appearance.Options.UseForeColor = True
        chkEntradaDetalhada.Properties.Caption = "Entradas Detalhadas"
        chkEntradaDetalhada.Size = New System.Drawing.Size(128, 19)
        chkEntradaDetalhada.TabIndex = 3
        '
        'chkPeriodo
        '
        chkPeriodo.EditValue = True
        chkPeriodo.Location = New System.Drawing.Point(144, 120)
        chkPeriodo.Name = "chkPeriodo"
        '
        'chkPeriodo.Properties
        '
        chkPeriodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkPeriodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        chkPeriodo.Properties.Appearance.Options.UseFont = True
        chkPeriodo.Properties.Appearance.Options.UseForeColor = True
        chkPeriodo.Properties.Caption = "Período"
        chkPeriodo.Size = New System.Drawing.Size(80, 19)
        chkPeriodo.TabIndex = 6
        chkPeriodo.Visible = False
        '
        'ColFornecedorMarcado
        '
        ColFornecedorMarcado.Caption = "[x]"
        ColFornecedorMarcado.FieldName = "Marcado"
        ColFornecedorMarcado.Name = "ColFornecedorMarcado"
        ColFornecedorMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        ColFornecedorMarcado.OptionsColumn.AllowMove = False
        ColFornecedorMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ColFornecedorMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        ColFornecedorMarcado.Visible = True
        ColFornecedorMarcado.VisibleIndex = 0
        ColFornecedorMarcado.Width = 58
        '
        'ColFornecedor
        '
        ColFornecedor.Caption = "Fornecedor"
        ColFornecedor.FieldName = "Fornecedor"
        ColFornecedor.Name = "ColFornecedor"
        ColFornecedor.OptionsColumn.AllowEdit = False
        ColFornecedor.OptionsColumn.AllowFocus = False
        ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        ColFornecedor.OptionsColumn.AllowMove = False
        ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ColFornecedor.OptionsColumn.ReadOnly = True
        ColFornecedor.OptionsFilter.AllowFilter = False
        ColFornecedor.Visible = True
        ColFornecedor.VisibleIndex = 1
        ColFornecedor.Width = 172
        '
        'ColSubgrupoMarcado
        '
        ColSubgrupoMarcado.Caption = "[x]"
        ColSubgrupoMarcado.FieldName = "Marcado"
        ColSubgrupoMarcado.Name = "ColSubgrupoMarcado"
        ColSubgrupoMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        ColSubgrupoMarcado.OptionsColumn.AllowMove = False
        ColSubgrupoMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ColSubgrupoMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        ColSubgrupoMarcado.Visible = True
        ColSubgrupoMarcado.VisibleIndex = 0
        ColSubgrupoMarcado.Width = 58
        '
        'ColSubgrupo
        '
        ColSubgrupo.Caption = "Subgrupo"
        ColSubgrupo.FieldName = "Subgrupo"
        ColSubgrupo.Name = "ColSubgrupo"
        ColSubgrupo.OptionsColumn.AllowEdit = False
        ColSubgrupo.OptionsColumn.AllowFocus = False
        ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        ColSubgrupo.OptionsColumn.AllowMove = False
        ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ColSubgrupo.OptionsColumn.ReadOnly = True
        ColSubgrupo.OptionsFilter.AllowFilter = False
        ColSubgrupo.Visible = True
        ColSubgrupo.VisibleIndex = 1
        ColSubgrupo.Width = 172
        '
        'FRM_Relatorio_Analise_Produto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(StiOutlookBarInfosProdutos)
        Me.Controls.Add(PowerButton2)
        Me.Controls.Add(PbAguarde)
        Me.Controls.Add(PbMenuFim)
        Me.Controls.Add(PowerButton6)
        Me.Controls.Add(PowerButton1)
        Me.Controls.Add(PbBarraRodape)
        Me.Controls.Add(PowerButton7)
        Me.Controls.Add(PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Analise_Produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Análise de CMV Realizado"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        StiOutlookBarInfosProdutos.ResumeLayout(False)
        OutlookPanelFro.ResumeLayout(False)
        CType(chkFornecedorSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFornecedorTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GrdCtrlFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        OutlookPanelSubgrupo.ResumeLayout(False)
        CType(chkSubgrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSubgrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GrdCtrlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewSubgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        OutlookPanelGrupo.ResumeLayout(False)
        CType(chkGrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkGrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GrdCtrlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        OutlookPanelProdutos.ResumeLayout(False)
        gbxProdutos.ResumeLayout(False)
        CType(chkIntervaloCodigos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        OutlookPanelPeriodo.ResumeLayout(False)
        chkTotalizadorParcial.ResumeLayout(False)
        CType(chkTotalizadoParcial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSaidaDetalhada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkEntradaDetalhada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
