Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.		
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Analise_Produto_2))
        Me.PbMenuExportaVendaDiretaTxt.Text = "Txt"
        Me.PbMenuExportaVendaComposicao.Index = 4
        Me.PbMenuExportaVendaComposicao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaVendaComposicaoExcel, Me.PbMenuExportaVendaComposicaoHtml, Me.PbMenuExportaVendaComposicaoTxt})
        Me.PbMenuExportaVendaComposicao.Text = "Vendas como Composição"
        Me.PbMenuExportaVendaComposicaoExcel.Index = 0
        Me.PbMenuExportaVendaComposicaoExcel.Text = "Excel"
        Me.PbMenuExportaVendaComposicaoHtml.Index = 1
        Me.PbMenuExportaVendaComposicaoHtml.Text = "Html"
        Me.PbMenuExportaVendaComposicaoTxt.Index = 2
        Me.PbMenuExportaVendaComposicaoTxt.Text = "Txt"
        Me.PbMenuExportaTransferenciaEstoqueSaida.Index = 5
        Me.PbMenuExportaTransferenciaEstoqueSaida.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaTransferenciaEstoqueSaidaExcel, Me.PbMenuExportaTransferenciaEstoqueSaidaHtml, Me.PbMenuExportaTransferenciaEstoqueSaidaTxt})
        Me.PbMenuExportaTransferenciaEstoqueSaida.Text = "Transferências entre Estoques - Saídas"
        Me.PbMenuExportaTransferenciaEstoqueSaidaExcel.Index = 0
        Me.PbMenuExportaTransferenciaEstoqueSaidaExcel.Text = "Excel"
        Me.PbMenuExportaTransferenciaEstoqueSaidaHtml.Index = 1
        Me.PbMenuExportaTransferenciaEstoqueSaidaHtml.Text = "Html"
        Me.PbMenuExportaTransferenciaEstoqueSaidaTxt.Index = 2
        Me.PbMenuExportaTransferenciaEstoqueSaidaTxt.Text = "Txt"
        Me.PbMenuExportaTransferenciaEstoqueEntrada.Index = 6
        Me.PbMenuExportaTransferenciaEstoqueEntrada.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaTransferenciaEstoqueEntradaExcel, Me.PbMenuExportaTransferenciaEstoqueEntradaHtml, Me.PbMenuExportaTransferenciaEstoqueEntradaTxt})
        Me.PbMenuExportaTransferenciaEstoqueEntrada.Text = "Transferências entre Estoques - Entradas"
        Me.PbMenuExportaTransferenciaEstoqueEntradaExcel.Index = 0
        Me.PbMenuExportaTransferenciaEstoqueEntradaExcel.Text = "Excel"
        Me.PbMenuExportaTransferenciaEstoqueEntradaHtml.Index = 1
        Me.PbMenuExportaTransferenciaEstoqueEntradaHtml.Text = "Html"
        Me.PbMenuExportaTransferenciaEstoqueEntradaTxt.Index = 2
        Me.PbMenuExportaTransferenciaEstoqueEntradaTxt.Text = "Txt"
        Me.PbMenuExportaTransferenciaLojaSaida.Index = 7
        Me.PbMenuExportaTransferenciaLojaSaida.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaTransferenciaLojaSaidaExcel, Me.PbMenuExportaTransferenciaLojaSaidaHtml, Me.PbMenuExportaTransferenciaLojaSaidaTxt})
        Me.PbMenuExportaTransferenciaLojaSaida.Text = "Transferências entre Lojas - Saídas"
        Me.PbMenuExportaTransferenciaLojaSaidaExcel.Index = 0
        Me.PbMenuExportaTransferenciaLojaSaidaExcel.Text = "Excel"
        Me.PbMenuExportaTransferenciaLojaSaidaHtml.Index = 1
        Me.PbMenuExportaTransferenciaLojaSaidaHtml.Text = "Html"
        Me.PbMenuExportaTransferenciaLojaSaidaTxt.Index = 2
        Me.PbMenuExportaTransferenciaLojaSaidaTxt.Text = "Txt"
        Me.PbMenuExportaTransferenciaLojaEntrada.Index = 8
        Me.PbMenuExportaTransferenciaLojaEntrada.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaTransferenciaLojaEntradaExcel, Me.PbMenuExportaTransferenciaLojaEntradaHtml, Me.PbMenuExportaTransferenciaLojaEntradaTxt})
        Me.PbMenuExportaTransferenciaLojaEntrada.Text = "Transferências entre Lojas - Entradas"
        Me.PbMenuExportaTransferenciaLojaEntradaExcel.Index = 0
        Me.PbMenuExportaTransferenciaLojaEntradaExcel.Text = "Excel"
        Me.PbMenuExportaTransferenciaLojaEntradaHtml.Index = 1
        Me.PbMenuExportaTransferenciaLojaEntradaHtml.Text = "Html"
        Me.PbMenuExportaTransferenciaLojaEntradaTxt.Index = 2
        Me.PbMenuExportaTransferenciaLojaEntradaTxt.Text = "Txt"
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
        Me.ColDiferencaInventario.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColDiferencaInventario.SummaryItem.FieldName = "Diferença"
        Me.ColDiferencaInventario.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColDiferencaInventario.Visible = True
        Me.ColDiferencaInventario.VisibleIndex = 3
        Me.ColDiferencaInventario.Width = 202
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(PbMenuFim)
        Me.Controls.Add(PowerButton6)
        Me.Controls.Add(PowerButton1)
        Me.Controls.Add(PbBarraRodape)
        Me.Controls.Add(PowerButton7)
        Me.Controls.Add(PowerButton2)
        Me.Controls.Add(PbAguarde)
        Me.Controls.Add(StiOutlookBarInfosProdutos)
        Me.Controls.Add(PanelControl1)
        Me.Controls.Add(PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Analise_Produto_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Relatório de Análise de Produto ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.StiOutlookBar1.ResumeLayout(False)
        Me.sopTransferenciaLojaEntrada.ResumeLayout(False)
        CType(Me.gcTransferenciaLojaEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopTransferenciaLojaSaida.ResumeLayout(False)
        CType(Me.gcTransferenciaLojaSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopTransferenciaEstoqueEntrada.ResumeLayout(False)
        CType(Me.gcTransferenciaEstoqueEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopTransferenciaEstoqueSaida.ResumeLayout(False)
        CType(Me.gcTransferenciaEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopVendaComposicao.ResumeLayout(False)
        CType(Me.gcVendaComposicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopVendaDireta.ResumeLayout(False)
        CType(Me.gcVendaDireta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopSaida.ResumeLayout(False)
        CType(Me.gcSaidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopCompra.ResumeLayout(False)
        CType(Me.gcCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sopInventario.ResumeLayout(False)
        CType(Me.gcInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
