Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Analise_Produto_2))
        Me.btnMenuImprimeTransferenciaLojaEntrada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuImprimeTransferenciaLojaEntrada.Name = "btnMenuImprimeTransferenciaLojaEntrada"
        Me.btnMenuExportar.Caption = "Exporta"
        Me.btnMenuExportar.Id = 61
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaInventario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaCompra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaDireta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaComposicao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueEntrada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaSaida), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaEntrada)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        Me.btnMenuExportaInventario.Caption = "Inventários"
        Me.btnMenuExportaInventario.Id = 71
        Me.btnMenuExportaInventario.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaInventarioExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaInventarioHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaInventarioTXT)})
        Me.btnMenuExportaInventario.Name = "btnMenuExportaInventario"
        Me.btnMenuExportaInventarioExcel.Caption = "Excel"
        Me.btnMenuExportaInventarioExcel.Id = 82
        Me.btnMenuExportaInventarioExcel.Name = "btnMenuExportaInventarioExcel"
        Me.btnMenuExportaInventarioHtml.Caption = "Html"
        Me.btnMenuExportaInventarioHtml.Id = 83
        Me.btnMenuExportaInventarioHtml.Name = "btnMenuExportaInventarioHtml"
        Me.btnMenuExportaInventarioTXT.Caption = "Txt"
        Me.btnMenuExportaInventarioTXT.Id = 84
        Me.btnMenuExportaInventarioTXT.Name = "btnMenuExportaInventarioTXT"
        Me.btnMenuExportaCompra.Caption = "Compras"
        Me.btnMenuExportaCompra.Id = 73
        Me.btnMenuExportaCompra.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaCompraExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaCompraHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaCompraTXT)})
        Me.btnMenuExportaCompra.Name = "btnMenuExportaCompra"
        Me.btnMenuExportaCompraExcel.Caption = "Excel"
        Me.btnMenuExportaCompraExcel.Id = 85
        Me.btnMenuExportaCompraExcel.Name = "btnMenuExportaCompraExcel"
        Me.btnMenuExportaCompraHtml.Caption = "Html"
        Me.btnMenuExportaCompraHtml.Id = 86
        Me.btnMenuExportaCompraHtml.Name = "btnMenuExportaCompraHtml"
        Me.btnMenuExportaCompraTXT.Caption = "Txt"
        Me.btnMenuExportaCompraTXT.Id = 87
        Me.btnMenuExportaCompraTXT.Name = "btnMenuExportaCompraTXT"
        Me.btnMenuExportaSaida.Caption = "Saídas"
        Me.btnMenuExportaSaida.Id = 75
        Me.btnMenuExportaSaida.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaSaidaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaSaidaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaSaidaTXT)})
        Me.btnMenuExportaSaida.Name = "btnMenuExportaSaida"
        Me.btnMenuExportaSaidaExcel.Caption = "Excel"
        Me.btnMenuExportaSaidaExcel.Id = 88
        Me.btnMenuExportaSaidaExcel.Name = "btnMenuExportaSaidaExcel"
        Me.btnMenuExportaSaidaHtml.Caption = "Html"
        Me.btnMenuExportaSaidaHtml.Id = 89
        Me.btnMenuExportaSaidaHtml.Name = "btnMenuExportaSaidaHtml"
        Me.btnMenuExportaSaidaTXT.Caption = "Txt"
        Me.btnMenuExportaSaidaTXT.Id = 90
        Me.btnMenuExportaSaidaTXT.Name = "btnMenuExportaSaidaTXT"
        Me.btnMenuExportaVendaDireta.Caption = "Vendas Diretas"
        Me.btnMenuExportaVendaDireta.Id = 76
        Me.btnMenuExportaVendaDireta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaDiretaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaDiretaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaDiretaTXT)})
        Me.btnMenuExportaVendaDireta.Name = "btnMenuExportaVendaDireta"
        Me.btnMenuExportaVendaDiretaExcel.Caption = "Excel"
        Me.btnMenuExportaVendaDiretaExcel.Id = 91
        Me.btnMenuExportaVendaDiretaExcel.Name = "btnMenuExportaVendaDiretaExcel"
        Me.btnMenuExportaVendaDiretaHtml.Caption = "Html"
        Me.btnMenuExportaVendaDiretaHtml.Id = 92
        Me.btnMenuExportaVendaDiretaHtml.Name = "btnMenuExportaVendaDiretaHtml"
        Me.btnMenuExportaVendaDiretaTXT.Caption = "Txt"
        Me.btnMenuExportaVendaDiretaTXT.Id = 93
        Me.btnMenuExportaVendaDiretaTXT.Name = "btnMenuExportaVendaDiretaTXT"
        Me.btnMenuExportaVendaComposicao.Caption = "Vendas como Composição"
        Me.btnMenuExportaVendaComposicao.Id = 77
        Me.btnMenuExportaVendaComposicao.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaComposicaoExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaComposicaoHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaVendaComposicaoTXT)})
        Me.btnMenuExportaVendaComposicao.Name = "btnMenuExportaVendaComposicao"
        Me.btnMenuExportaVendaComposicaoExcel.Caption = "Excel"
        Me.btnMenuExportaVendaComposicaoExcel.Id = 94
        Me.btnMenuExportaVendaComposicaoExcel.Name = "btnMenuExportaVendaComposicaoExcel"
        Me.btnMenuExportaVendaComposicaoHtml.Caption = "Html"
        Me.btnMenuExportaVendaComposicaoHtml.Id = 95
        Me.btnMenuExportaVendaComposicaoHtml.Name = "btnMenuExportaVendaComposicaoHtml"
        Me.btnMenuExportaVendaComposicaoTXT.Caption = "Txt"
        Me.btnMenuExportaVendaComposicaoTXT.Id = 96
        Me.btnMenuExportaVendaComposicaoTXT.Name = "btnMenuExportaVendaComposicaoTXT"
        Me.btnMenuExportaTransferenciaEstoqueSaida.Caption = "Transferências entre Estoques - Saídas"
        Me.btnMenuExportaTransferenciaEstoqueSaida.Id = 78
        Me.btnMenuExportaTransferenciaEstoqueSaida.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueSaidaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueSaidaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueSaidaTXT)})
        Me.btnMenuExportaTransferenciaEstoqueSaida.Name = "btnMenuExportaTransferenciaEstoqueSaida"
        Me.btnMenuExportaTransferenciaEstoqueSaidaExcel.Caption = "Excel"
        Me.btnMenuExportaTransferenciaEstoqueSaidaExcel.Id = 97
        Me.btnMenuExportaTransferenciaEstoqueSaidaExcel.Name = "btnMenuExportaTransferenciaEstoqueSaidaExcel"
        Me.btnMenuExportaTransferenciaEstoqueSaidaHtml.Caption = "Html"
        Me.btnMenuExportaTransferenciaEstoqueSaidaHtml.Id = 98
        Me.btnMenuExportaTransferenciaEstoqueSaidaHtml.Name = "btnMenuExportaTransferenciaEstoqueSaidaHtml"
        Me.btnMenuExportaTransferenciaEstoqueSaidaTXT.Caption = "Txt"
        Me.btnMenuExportaTransferenciaEstoqueSaidaTXT.Id = 99
        Me.btnMenuExportaTransferenciaEstoqueSaidaTXT.Name = "btnMenuExportaTransferenciaEstoqueSaidaTXT"
        Me.btnMenuExportaTransferenciaEstoqueEntrada.Caption = "Transferências entre Estoques - Entradas"
        Me.btnMenuExportaTransferenciaEstoqueEntrada.Id = 79
        Me.btnMenuExportaTransferenciaEstoqueEntrada.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueEntradaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueEntradaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaEstoqueEntradaTXT)})
        Me.btnMenuExportaTransferenciaEstoqueEntrada.Name = "btnMenuExportaTransferenciaEstoqueEntrada"
        Me.btnMenuExportaTransferenciaEstoqueEntradaExcel.Caption = "Excel"
        Me.btnMenuExportaTransferenciaEstoqueEntradaExcel.Id = 100
        Me.btnMenuExportaTransferenciaEstoqueEntradaExcel.Name = "btnMenuExportaTransferenciaEstoqueEntradaExcel"
        Me.btnMenuExportaTransferenciaEstoqueEntradaHtml.Caption = "Html"
        Me.btnMenuExportaTransferenciaEstoqueEntradaHtml.Id = 101
        Me.btnMenuExportaTransferenciaEstoqueEntradaHtml.Name = "btnMenuExportaTransferenciaEstoqueEntradaHtml"
        Me.btnMenuExportaTransferenciaEstoqueEntradaTXT.Caption = "Txt"
        Me.btnMenuExportaTransferenciaEstoqueEntradaTXT.Id = 102
        Me.btnMenuExportaTransferenciaEstoqueEntradaTXT.Name = "btnMenuExportaTransferenciaEstoqueEntradaTXT"
        Me.btnMenuExportaTransferenciaLojaSaida.Caption = "Transferências entre Lojas - Saídas"
        Me.btnMenuExportaTransferenciaLojaSaida.Id = 80
        Me.btnMenuExportaTransferenciaLojaSaida.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaSaidaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaSaidaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaSaidaTXT)})
        Me.btnMenuExportaTransferenciaLojaSaida.Name = "btnMenuExportaTransferenciaLojaSaida"
        Me.btnMenuExportaTransferenciaLojaSaidaExcel.Caption = "Excel"
        Me.btnMenuExportaTransferenciaLojaSaidaExcel.Id = 103
        Me.btnMenuExportaTransferenciaLojaSaidaExcel.Name = "btnMenuExportaTransferenciaLojaSaidaExcel"
        Me.btnMenuExportaTransferenciaLojaSaidaHtml.Caption = "Html"
        Me.btnMenuExportaTransferenciaLojaSaidaHtml.Id = 104
        Me.btnMenuExportaTransferenciaLojaSaidaHtml.Name = "btnMenuExportaTransferenciaLojaSaidaHtml"
        Me.btnMenuExportaTransferenciaLojaSaidaTXT.Caption = "Txt"
        Me.btnMenuExportaTransferenciaLojaSaidaTXT.Id = 105
        Me.btnMenuExportaTransferenciaLojaSaidaTXT.Name = "btnMenuExportaTransferenciaLojaSaidaTXT"
        Me.btnMenuExportaTransferenciaLojaEntrada.Caption = "Transferências entre Lojas - Entradas"
        Me.btnMenuExportaTransferenciaLojaEntrada.Id = 81
        Me.btnMenuExportaTransferenciaLojaEntrada.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaEntradaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaEntradaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTransferenciaLojaEntradaTXT)})
        Me.btnMenuExportaTransferenciaLojaEntrada.Name = "btnMenuExportaTransferenciaLojaEntrada"
        Me.btnMenuExportaTransferenciaLojaEntradaExcel.Caption = "Excel"
        Me.btnMenuExportaTransferenciaLojaEntradaExcel.Id = 106
        Me.btnMenuExportaTransferenciaLojaEntradaExcel.Name = "btnMenuExportaTransferenciaLojaEntradaExcel"
        Me.btnMenuExportaTransferenciaLojaEntradaHtml.Caption = "Html"
        Me.btnMenuExportaTransferenciaLojaEntradaHtml.Id = 107
        Me.btnMenuExportaTransferenciaLojaEntradaHtml.Name = "btnMenuExportaTransferenciaLojaEntradaHtml"
        Me.btnMenuExportaTransferenciaLojaEntradaTXT.Caption = "Txt"
        Me.btnMenuExportaTransferenciaLojaEntradaTXT.Id = 108
        Me.btnMenuExportaTransferenciaLojaEntradaTXT.Name = "btnMenuExportaTransferenciaLojaEntradaTXT"
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 700)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 663)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 663)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAguarde.Location = New System.Drawing.Point(325, 333)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 505
        Me.lblAguarde.Text = "Aguarde, consultando servidor"
        Me.lblAguarde.Visible = False
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 683)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 506
        Me.lblRodape.Text = "F1 - Busca Produto"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
