Partial Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprime = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprime40Coluna = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprime80Coluna = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprime40ColunaCodigo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaTxt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImpressao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTributo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImposto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataAtualização = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColOperador = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQuantidadeEstoque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProdutoComposto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPrecoCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataultimaCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDivididoPor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTeclaTerminal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPesavel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProcessado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoReferencia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCobrarServico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCobrarConsumacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPontos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSetor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValidade1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValidade2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColReceita = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDescricaoProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMargemLucro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTextoFiscal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTextoBotaoTouch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPermitirVendaFracionada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstoqueOnLine = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImprimirBoqueta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImprimirTickets1a1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColComplemento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDescontoAutomatico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCFOP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCST = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIPI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColReducaoICMS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColExigeObservacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTributoCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTempoEntregaAdicional = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColInventarionoFechamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIntegracaoDigitot = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMedidorFluxoDigitot = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIntegracaoChoppControl = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProdutoHappyHour = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAbateProdutoHappyHour = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoHappyHour = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMenordeIdade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTextoBotaoPocket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBloquearPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAtualizacaoPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNovoPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIPPT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataAtualizacaoNaoExibirnoCardapio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAtualizacaoNaoExibirnoCardapio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPeriodicidadeInventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColOrdemTouch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMaisVendidos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColOrdemMaisVendidos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPlanodeContas = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPlanodeContas2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImprimirMonitor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNaoExibirnoCardapio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNaoVendavel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.StiOutlookPanel1 = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btFiltrarSelecionaLeiaute = New Stimulsoft.Controls.StiButton
        Me.btFiltrarPadrao = New Stimulsoft.Controls.StiButton
        Me.btSalvaPadrao = New Stimulsoft.Controls.StiButton
        Me.btSalvaLeiaute = New Stimulsoft.Controls.StiButton
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkExibirnoCardapio = New DevExpress.XtraEditors.CheckEdit
        Me.chklstOpcoes = New System.Windows.Forms.CheckedListBox
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.StiOutlookPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ChkExibirnoCardapio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '
        '
        '
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(719, 643)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(103, 216)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(8, 7)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(704, 628)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColLoja, Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColTotal, Me.ColImpressao, Me.ColTributo, Me.ColImposto, Me.ColDataAtualização, Me.ColOperador, Me.ColQuantidadeEstoque, Me.ColProdutoComposto, Me.ColPrecoCompra, Me.ColFornecedor, Me.ColDataultimaCompra, Me.ColDivididoPor, Me.ColUnCompra, Me.ColTeclaTerminal, Me.ColPesavel, Me.ColProcessado, Me.ColCodigoReferencia, Me.ColCobrarServico, Me.ColCobrarConsumacao, Me.ColPontos, Me.ColSetor, Me.ColValidade1, Me.ColValidade2, Me.ColReceita, Me.ColDescricaoProduto, Me.ColMargemLucro, Me.ColTextoFiscal, Me.ColTextoBotaoTouch, Me.ColPermitirVendaFracionada, Me.ColEstoqueOnLine, Me.ColImprimirBoqueta, Me.ColImprimirTickets1a1, Me.ColComplemento, Me.ColDescontoAutomatico, Me.ColCFOP, Me.ColCST, Me.ColIPI, Me.ColReducaoICMS, Me.ColExigeObservacao, Me.ColTributoCompra, Me.ColTempoEntregaAdicional, Me.ColInventarionoFechamento, Me.ColIntegracaoDigitot, Me.ColMedidorFluxoDigitot, Me.ColIntegracaoChoppControl, Me.ColProdutoHappyHour, Me.ColAbateProdutoHappyHour, Me.ColCodigoHappyHour, Me.ColMenordeIdade, Me.ColTextoBotaoPocket, Me.ColBloquearPreco, Me.ColAtualizacaoPreco, Me.ColNovoPreco, Me.ColIAT, Me.ColIPPT, Me.ColDataAtualizacaoNaoExibirnoCardapio, Me.ColAtualizacaoNaoExibirnoCardapio, Me.ColPeriodicidadeInventario, Me.ColOrdemTouch, Me.ColMaisVendidos, Me.ColOrdemMaisVendidos, Me.ColPlanodeContas, Me.ColPlanodeContas2, Me.ColImprimirMonitor, Me.ColNaoExibirnoCardapio, Me.ColNaoVendavel})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupCount = 3
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", Nothing, "{0:n2}")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColLoja, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseFont = True
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseFont = True
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupo.AppearanceHeader.Options.UseFont = True
        Me.ColGrupo.AppearanceHeader.Options.UseForeColor = True
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupo.AppearanceHeader.Options.UseFont = True
        Me.ColSubgrupo.AppearanceHeader.Options.UseForeColor = True
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColCodigo.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColCodigo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 128
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceHeader.Options.UseFont = True
        Me.ColProduto.AppearanceHeader.Options.UseForeColor = True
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
        Me.ColProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 229
        '
        'ColTotal
        '
        Me.ColTotal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTotal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTotal.AppearanceCell.Options.UseFont = True
        Me.ColTotal.AppearanceCell.Options.UseForeColor = True
        Me.ColTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTotal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTotal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTotal.AppearanceHeader.Options.UseFont = True
        Me.ColTotal.AppearanceHeader.Options.UseForeColor = True
        Me.ColTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTotal.Caption = "Preço Venda"
        Me.ColTotal.DisplayFormat.FormatString = "{0:n2}"
        Me.ColTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTotal.FieldName = "Preço Venda"
        Me.ColTotal.Name = "ColTotal"
        Me.ColTotal.OptionsColumn.AllowEdit = False
        Me.ColTotal.OptionsColumn.AllowFocus = False
        Me.ColTotal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTotal.OptionsColumn.ReadOnly = True
        Me.ColTotal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColTotal.Visible = True
        Me.ColTotal.VisibleIndex = 3
        Me.ColTotal.Width = 105
        '
        'ColImpressao
        '
        Me.ColImpressao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImpressao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImpressao.AppearanceCell.Options.UseFont = True
        Me.ColImpressao.AppearanceCell.Options.UseForeColor = True
        Me.ColImpressao.AppearanceCell.Options.UseTextOptions = True
        Me.ColImpressao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColImpressao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImpressao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImpressao.AppearanceHeader.Options.UseFont = True
        Me.ColImpressao.AppearanceHeader.Options.UseForeColor = True
        Me.ColImpressao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImpressao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColImpressao.Caption = "Impressora"
        Me.ColImpressao.FieldName = "Local Impressão"
        Me.ColImpressao.Name = "ColImpressao"
        Me.ColImpressao.OptionsColumn.AllowEdit = False
        Me.ColImpressao.OptionsColumn.AllowFocus = False
        Me.ColImpressao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImpressao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImpressao.OptionsColumn.ReadOnly = True
        Me.ColImpressao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColImpressao.Visible = True
        Me.ColImpressao.VisibleIndex = 2
        Me.ColImpressao.Width = 133
        '
        'ColTributo
        '
        Me.ColTributo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTributo.AppearanceCell.Options.UseFont = True
        Me.ColTributo.AppearanceCell.Options.UseForeColor = True
        Me.ColTributo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTributo.AppearanceHeader.Options.UseFont = True
        Me.ColTributo.AppearanceHeader.Options.UseForeColor = True
        Me.ColTributo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTributo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.Caption = "Tributo"
        Me.ColTributo.FieldName = "Tributo"
        Me.ColTributo.Name = "ColTributo"
        Me.ColTributo.OptionsColumn.AllowEdit = False
        Me.ColTributo.OptionsColumn.AllowFocus = False
        Me.ColTributo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTributo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTributo.OptionsColumn.ReadOnly = True
        Me.ColTributo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColTributo.Visible = True
        Me.ColTributo.VisibleIndex = 4
        Me.ColTributo.Width = 71
        '
        'ColImposto
        '
        Me.ColImposto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImposto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImposto.AppearanceCell.Options.UseFont = True
        Me.ColImposto.AppearanceCell.Options.UseForeColor = True
        Me.ColImposto.AppearanceCell.Options.UseTextOptions = True
        Me.ColImposto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColImposto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImposto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImposto.AppearanceHeader.Options.UseFont = True
        Me.ColImposto.AppearanceHeader.Options.UseForeColor = True
        Me.ColImposto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImposto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColImposto.Caption = "Aliquota"
        Me.ColImposto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColImposto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColImposto.FieldName = "Imposto"
        Me.ColImposto.Name = "ColImposto"
        Me.ColImposto.OptionsColumn.AllowEdit = False
        Me.ColImposto.OptionsColumn.AllowFocus = False
        Me.ColImposto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImposto.OptionsColumn.ReadOnly = True
        Me.ColImposto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColImposto.Visible = True
        Me.ColImposto.VisibleIndex = 5
        Me.ColImposto.Width = 84
        '
        'ColDataAtualização
        '
        Me.ColDataAtualização.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualização.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualização.AppearanceCell.Options.UseFont = True
        Me.ColDataAtualização.AppearanceCell.Options.UseForeColor = True
        Me.ColDataAtualização.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataAtualização.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualização.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualização.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualização.AppearanceHeader.Options.UseFont = True
        Me.ColDataAtualização.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataAtualização.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataAtualização.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualização.Caption = "Data Atualização"
        Me.ColDataAtualização.DisplayFormat.FormatString = "g"
        Me.ColDataAtualização.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataAtualização.FieldName = "Data Atualização"
        Me.ColDataAtualização.Name = "ColDataAtualização"
        Me.ColDataAtualização.OptionsColumn.AllowEdit = False
        Me.ColDataAtualização.OptionsColumn.AllowFocus = False
        Me.ColDataAtualização.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'ColDataAtualização
        '
        Me.ColDataAtualização.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualização.OptionsColumn.ReadOnly = True
        Me.ColDataAtualização.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOperador
        '
        Me.ColOperador.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOperador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOperador.AppearanceCell.Options.UseFont = True
        Me.ColOperador.AppearanceCell.Options.UseForeColor = True
        Me.ColOperador.AppearanceCell.Options.UseTextOptions = True
        Me.ColOperador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOperador.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOperador.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOperador.AppearanceHeader.Options.UseFont = True
        Me.ColOperador.AppearanceHeader.Options.UseForeColor = True
        Me.ColOperador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOperador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOperador.Caption = "Operador"
        Me.ColOperador.FieldName = "Operador"
        Me.ColOperador.Name = "ColOperador"
        Me.ColOperador.OptionsColumn.AllowEdit = False
        Me.ColOperador.OptionsColumn.AllowFocus = False
        Me.ColOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOperador.OptionsColumn.ReadOnly = True
        Me.ColOperador.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColQuantidadeEstoque
        '
        Me.ColQuantidadeEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidadeEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseFont = True
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseForeColor = True
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidadeEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidadeEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidadeEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseFont = True
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseForeColor = True
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidadeEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidadeEstoque.Caption = "Quantidade Estoque"
        Me.ColQuantidadeEstoque.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQuantidadeEstoque.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidadeEstoque.FieldName = "Quantidade Estoque"
        Me.ColQuantidadeEstoque.Name = "ColQuantidadeEstoque"
        Me.ColQuantidadeEstoque.OptionsColumn.AllowEdit = False
        Me.ColQuantidadeEstoque.OptionsColumn.AllowFocus = False
        Me.ColQuantidadeEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidadeEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidadeEstoque.OptionsColumn.ReadOnly = True
        Me.ColQuantidadeEstoque.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProdutoComposto
        '
        Me.ColProdutoComposto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoComposto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoComposto.AppearanceCell.Options.UseFont = True
        Me.ColProdutoComposto.AppearanceCell.Options.UseForeColor = True
        Me.ColProdutoComposto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProdutoComposto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoComposto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoComposto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoComposto.AppearanceHeader.Options.UseFont = True
        Me.ColProdutoComposto.AppearanceHeader.Options.UseForeColor = True
        Me.ColProdutoComposto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProdutoComposto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoComposto.Caption = "Produto Composto"
        Me.ColProdutoComposto.FieldName = "Produto Composto"
        Me.ColProdutoComposto.Name = "ColProdutoComposto"
        Me.ColProdutoComposto.OptionsColumn.AllowEdit = False
        Me.ColProdutoComposto.OptionsColumn.AllowFocus = False
        Me.ColProdutoComposto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoComposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoComposto.OptionsColumn.ReadOnly = True
        Me.ColProdutoComposto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPrecoCompra
        '
        Me.ColPrecoCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoCompra.AppearanceCell.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColPrecoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoCompra.AppearanceHeader.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColPrecoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.Caption = "Preço de Compra"
        Me.ColPrecoCompra.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPrecoCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoCompra.FieldName = "Preço Compra"
        Me.ColPrecoCompra.Name = "ColPrecoCompra"
        Me.ColPrecoCompra.OptionsColumn.AllowEdit = False
        Me.ColPrecoCompra.OptionsColumn.AllowFocus = False
        Me.ColPrecoCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPrecoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPrecoCompra.OptionsColumn.ReadOnly = True
        Me.ColPrecoCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColFornecedor
        '
        Me.ColFornecedor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFornecedor.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor.AppearanceCell.Options.UseForeColor = True
        Me.ColFornecedor.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFornecedor.AppearanceHeader.Options.UseFont = True
        Me.ColFornecedor.AppearanceHeader.Options.UseForeColor = True
        Me.ColFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDataultimaCompra
        '
        Me.ColDataultimaCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataultimaCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataultimaCompra.AppearanceCell.Options.UseFont = True
        Me.ColDataultimaCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColDataultimaCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataultimaCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataultimaCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataultimaCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseFont = True
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataultimaCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataultimaCompra.Caption = "Data Ultima Compra"
        Me.ColDataultimaCompra.DisplayFormat.FormatString = "d"
        Me.ColDataultimaCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataultimaCompra.FieldName = "Data Última Compra"
        Me.ColDataultimaCompra.Name = "ColDataultimaCompra"
        Me.ColDataultimaCompra.OptionsColumn.AllowEdit = False
        Me.ColDataultimaCompra.OptionsColumn.AllowFocus = False
        Me.ColDataultimaCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataultimaCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataultimaCompra.OptionsColumn.ReadOnly = True
        Me.ColDataultimaCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDivididoPor
        '
        Me.ColDivididoPor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDivididoPor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDivididoPor.AppearanceCell.Options.UseFont = True
        Me.ColDivididoPor.AppearanceCell.Options.UseForeColor = True
        Me.ColDivididoPor.AppearanceCell.Options.UseTextOptions = True
        Me.ColDivididoPor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDivididoPor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDivididoPor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDivididoPor.AppearanceHeader.Options.UseFont = True
        Me.ColDivididoPor.AppearanceHeader.Options.UseForeColor = True
        Me.ColDivididoPor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDivididoPor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDivididoPor.Caption = "Fator de Conversão"
        Me.ColDivididoPor.FieldName = "Dividido Por"
        Me.ColDivididoPor.Name = "ColDivididoPor"
        Me.ColDivididoPor.OptionsColumn.AllowEdit = False
        Me.ColDivididoPor.OptionsColumn.AllowFocus = False
        Me.ColDivididoPor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDivididoPor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDivididoPor.OptionsColumn.ReadOnly = True
        Me.ColDivididoPor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColUnCompra
        '
        Me.ColUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColUnCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnCompra.Caption = "Un. Compra"
        Me.ColUnCompra.FieldName = "Unidade Compra"
        Me.ColUnCompra.Name = "ColUnCompra"
        Me.ColUnCompra.OptionsColumn.AllowEdit = False
        Me.ColUnCompra.OptionsColumn.AllowFocus = False
        Me.ColUnCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnCompra.OptionsColumn.ReadOnly = True
        Me.ColUnCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTeclaTerminal
        '
        Me.ColTeclaTerminal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTeclaTerminal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTeclaTerminal.AppearanceCell.Options.UseFont = True
        Me.ColTeclaTerminal.AppearanceCell.Options.UseForeColor = True
        Me.ColTeclaTerminal.AppearanceCell.Options.UseTextOptions = True
        Me.ColTeclaTerminal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTeclaTerminal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTeclaTerminal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseFont = True
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseForeColor = True
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTeclaTerminal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTeclaTerminal.Caption = "Tecla Terminal"
        Me.ColTeclaTerminal.FieldName = "Tecla terminal"
        Me.ColTeclaTerminal.Name = "ColTeclaTerminal"
        Me.ColTeclaTerminal.OptionsColumn.AllowEdit = False
        Me.ColTeclaTerminal.OptionsColumn.AllowFocus = False
        Me.ColTeclaTerminal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTeclaTerminal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTeclaTerminal.OptionsColumn.ReadOnly = True
        Me.ColTeclaTerminal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPesavel
        '
        Me.ColPesavel.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPesavel.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPesavel.AppearanceCell.Options.UseFont = True
        Me.ColPesavel.AppearanceCell.Options.UseForeColor = True
        Me.ColPesavel.AppearanceCell.Options.UseTextOptions = True
        Me.ColPesavel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPesavel.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPesavel.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPesavel.AppearanceHeader.Options.UseFont = True
        Me.ColPesavel.AppearanceHeader.Options.UseForeColor = True
        Me.ColPesavel.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPesavel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPesavel.Caption = "Pesável"
        Me.ColPesavel.FieldName = "Pesável"
        Me.ColPesavel.Name = "ColPesavel"
        Me.ColPesavel.OptionsColumn.AllowEdit = False
        Me.ColPesavel.OptionsColumn.AllowFocus = False
        Me.ColPesavel.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPesavel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPesavel.OptionsColumn.ReadOnly = True
        Me.ColPesavel.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProcessado
        '
        Me.ColProcessado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProcessado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProcessado.AppearanceCell.Options.UseFont = True
        Me.ColProcessado.AppearanceCell.Options.UseForeColor = True
        Me.ColProcessado.AppearanceCell.Options.UseTextOptions = True
        Me.ColProcessado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProcessado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProcessado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProcessado.AppearanceHeader.Options.UseFont = True
        Me.ColProcessado.AppearanceHeader.Options.UseForeColor = True
        Me.ColProcessado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProcessado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProcessado.Caption = "Processado"
        Me.ColProcessado.FieldName = "Processado"
        Me.ColProcessado.Name = "ColProcessado"
        Me.ColProcessado.OptionsColumn.AllowEdit = False
        Me.ColProcessado.OptionsColumn.AllowFocus = False
        Me.ColProcessado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProcessado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProcessado.OptionsColumn.ReadOnly = True
        Me.ColProcessado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCodigoReferencia
        '
        Me.ColCodigoReferencia.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoReferencia.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoReferencia.AppearanceCell.Options.UseFont = True
        Me.ColCodigoReferencia.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigoReferencia.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigoReferencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoReferencia.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoReferencia.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseFont = True
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigoReferencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoReferencia.Caption = "Código Referencia"
        Me.ColCodigoReferencia.FieldName = "Código Referência"
        Me.ColCodigoReferencia.Name = "ColCodigoReferencia"
        Me.ColCodigoReferencia.OptionsColumn.AllowEdit = False
        Me.ColCodigoReferencia.OptionsColumn.AllowFocus = False
        Me.ColCodigoReferencia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoReferencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoReferencia.OptionsColumn.ReadOnly = True
        Me.ColCodigoReferencia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCobrarServico
        '
        Me.ColCobrarServico.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarServico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarServico.AppearanceCell.Options.UseFont = True
        Me.ColCobrarServico.AppearanceCell.Options.UseForeColor = True
        Me.ColCobrarServico.AppearanceCell.Options.UseTextOptions = True
        Me.ColCobrarServico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarServico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarServico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarServico.AppearanceHeader.Options.UseFont = True
        Me.ColCobrarServico.AppearanceHeader.Options.UseForeColor = True
        Me.ColCobrarServico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCobrarServico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarServico.Caption = "Cobrar Serviço"
        Me.ColCobrarServico.FieldName = "Cobrar Serviço"
        Me.ColCobrarServico.Name = "ColCobrarServico"
        Me.ColCobrarServico.OptionsColumn.AllowEdit = False
        Me.ColCobrarServico.OptionsColumn.AllowFocus = False
        Me.ColCobrarServico.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarServico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarServico.OptionsColumn.ReadOnly = True
        Me.ColCobrarServico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCobrarConsumacao
        '
        Me.ColCobrarConsumacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarConsumacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseFont = True
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseForeColor = True
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColCobrarConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarConsumacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarConsumacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseFont = True
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCobrarConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarConsumacao.Caption = "Cobrar Consumação"
        Me.ColCobrarConsumacao.FieldName = "Cobrar Consumação"
        Me.ColCobrarConsumacao.Name = "ColCobrarConsumacao"
        Me.ColCobrarConsumacao.OptionsColumn.AllowEdit = False
        Me.ColCobrarConsumacao.OptionsColumn.AllowFocus = False
        Me.ColCobrarConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarConsumacao.OptionsColumn.ReadOnly = True
        Me.ColCobrarConsumacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPontos
        '
        Me.ColPontos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPontos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPontos.AppearanceCell.Options.UseFont = True
        Me.ColPontos.AppearanceCell.Options.UseForeColor = True
        Me.ColPontos.AppearanceCell.Options.UseTextOptions = True
        Me.ColPontos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPontos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPontos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPontos.AppearanceHeader.Options.UseFont = True
        Me.ColPontos.AppearanceHeader.Options.UseForeColor = True
        Me.ColPontos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPontos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPontos.Caption = "Pontos"
        Me.ColPontos.FieldName = "Pontos"
        Me.ColPontos.Name = "ColPontos"
        Me.ColPontos.OptionsColumn.AllowEdit = False
        Me.ColPontos.OptionsColumn.AllowFocus = False
        Me.ColPontos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPontos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPontos.OptionsColumn.ReadOnly = True
        Me.ColPontos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColSetor
        '
        Me.ColSetor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSetor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSetor.AppearanceCell.Options.UseFont = True
        Me.ColSetor.AppearanceCell.Options.UseForeColor = True
        Me.ColSetor.AppearanceCell.Options.UseTextOptions = True
        Me.ColSetor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSetor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSetor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSetor.AppearanceHeader.Options.UseFont = True
        Me.ColSetor.AppearanceHeader.Options.UseForeColor = True
        Me.ColSetor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSetor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSetor.Caption = "Setor"
        Me.ColSetor.FieldName = "Setor"
        Me.ColSetor.Name = "ColSetor"
        Me.ColSetor.OptionsColumn.AllowEdit = False
        Me.ColSetor.OptionsColumn.AllowFocus = False
        Me.ColSetor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColSetor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColSetor.OptionsColumn.ReadOnly = True
        Me.ColSetor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColValidade1
        '
        Me.ColValidade1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade1.AppearanceCell.Options.UseFont = True
        Me.ColValidade1.AppearanceCell.Options.UseForeColor = True
        Me.ColValidade1.AppearanceCell.Options.UseTextOptions = True
        Me.ColValidade1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade1.AppearanceHeader.Options.UseFont = True
        Me.ColValidade1.AppearanceHeader.Options.UseForeColor = True
        Me.ColValidade1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValidade1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade1.Caption = "Validade1"
        Me.ColValidade1.FieldName = "Validade1"
        Me.ColValidade1.Name = "ColValidade1"
        Me.ColValidade1.OptionsColumn.AllowEdit = False
        Me.ColValidade1.OptionsColumn.AllowFocus = False
        Me.ColValidade1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade1.OptionsColumn.ReadOnly = True
        Me.ColValidade1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColValidade2
        '
        Me.ColValidade2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade2.AppearanceCell.Options.UseFont = True
        Me.ColValidade2.AppearanceCell.Options.UseForeColor = True
        Me.ColValidade2.AppearanceCell.Options.UseTextOptions = True
        Me.ColValidade2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade2.AppearanceHeader.Options.UseFont = True
        Me.ColValidade2.AppearanceHeader.Options.UseForeColor = True
        Me.ColValidade2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValidade2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade2.Caption = "Validade2"
        Me.ColValidade2.FieldName = "Validade2"
        Me.ColValidade2.Name = "ColValidade2"
        Me.ColValidade2.OptionsColumn.AllowEdit = False
        Me.ColValidade2.OptionsColumn.AllowFocus = False
        Me.ColValidade2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade2.OptionsColumn.ReadOnly = True
        Me.ColValidade2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColReceita
        '
        Me.ColReceita.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReceita.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColReceita.AppearanceCell.Options.UseFont = True
        Me.ColReceita.AppearanceCell.Options.UseForeColor = True
        Me.ColReceita.AppearanceCell.Options.UseTextOptions = True
        Me.ColReceita.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReceita.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReceita.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColReceita.AppearanceHeader.Options.UseFont = True
        Me.ColReceita.AppearanceHeader.Options.UseForeColor = True
        Me.ColReceita.AppearanceHeader.Options.UseTextOptions = True
        Me.ColReceita.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReceita.Caption = "Receita"
        Me.ColReceita.FieldName = "Receita"
        Me.ColReceita.Name = "ColReceita"
        Me.ColReceita.OptionsColumn.AllowEdit = False
        Me.ColReceita.OptionsColumn.AllowFocus = False
        Me.ColReceita.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColReceita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColReceita.OptionsColumn.ReadOnly = True
        Me.ColReceita.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDescricaoProduto
        '
        Me.ColDescricaoProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescricaoProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDescricaoProduto.AppearanceCell.Options.UseFont = True
        Me.ColDescricaoProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColDescricaoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColDescricaoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDescricaoProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescricaoProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseFont = True
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDescricaoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDescricaoProduto.Caption = "Descrição Produto"
        Me.ColDescricaoProduto.FieldName = "Descrição Produto"
        Me.ColDescricaoProduto.Name = "ColDescricaoProduto"
        Me.ColDescricaoProduto.OptionsColumn.AllowEdit = False
        Me.ColDescricaoProduto.OptionsColumn.AllowFocus = False
        Me.ColDescricaoProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescricaoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescricaoProduto.OptionsColumn.ReadOnly = True
        Me.ColDescricaoProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMargemLucro
        '
        Me.ColMargemLucro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMargemLucro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMargemLucro.AppearanceCell.Options.UseFont = True
        Me.ColMargemLucro.AppearanceCell.Options.UseForeColor = True
        Me.ColMargemLucro.AppearanceCell.Options.UseTextOptions = True
        Me.ColMargemLucro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMargemLucro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMargemLucro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMargemLucro.AppearanceHeader.Options.UseFont = True
        Me.ColMargemLucro.AppearanceHeader.Options.UseForeColor = True
        Me.ColMargemLucro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMargemLucro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMargemLucro.Caption = "Margem Lucro"
        Me.ColMargemLucro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColMargemLucro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColMargemLucro.FieldName = "Margem Lucro"
        Me.ColMargemLucro.Name = "ColMargemLucro"
        Me.ColMargemLucro.OptionsColumn.AllowEdit = False
        Me.ColMargemLucro.OptionsColumn.AllowFocus = False
        Me.ColMargemLucro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMargemLucro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMargemLucro.OptionsColumn.ReadOnly = True
        Me.ColMargemLucro.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoFiscal
        '
        Me.ColTextoFiscal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoFiscal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoFiscal.AppearanceCell.Options.UseFont = True
        Me.ColTextoFiscal.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoFiscal.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoFiscal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoFiscal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoFiscal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoFiscal.AppearanceHeader.Options.UseFont = True
        Me.ColTextoFiscal.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoFiscal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoFiscal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoFiscal.Caption = "Texto Fiscal"
        Me.ColTextoFiscal.FieldName = "Texto Fiscal"
        Me.ColTextoFiscal.Name = "ColTextoFiscal"
        Me.ColTextoFiscal.OptionsColumn.AllowEdit = False
        Me.ColTextoFiscal.OptionsColumn.AllowFocus = False
        Me.ColTextoFiscal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoFiscal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoFiscal.OptionsColumn.ReadOnly = True
        Me.ColTextoFiscal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoBotaoTouch
        '
        Me.ColTextoBotaoTouch.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoTouch.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseFont = True
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoBotaoTouch.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoTouch.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoTouch.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseFont = True
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoBotaoTouch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoTouch.Caption = "Texto Botão Touch"
        Me.ColTextoBotaoTouch.FieldName = "Texto Botão Touch"
        Me.ColTextoBotaoTouch.Name = "ColTextoBotaoTouch"
        Me.ColTextoBotaoTouch.OptionsColumn.AllowEdit = False
        Me.ColTextoBotaoTouch.OptionsColumn.AllowFocus = False
        Me.ColTextoBotaoTouch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoTouch.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoTouch.OptionsColumn.ReadOnly = True
        Me.ColTextoBotaoTouch.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPermitirVendaFracionada
        '
        Me.ColPermitirVendaFracionada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPermitirVendaFracionada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseFont = True
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseForeColor = True
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseTextOptions = True
        Me.ColPermitirVendaFracionada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPermitirVendaFracionada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPermitirVendaFracionada.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseFont = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseForeColor = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPermitirVendaFracionada.Caption = "Vende Fração"
        Me.ColPermitirVendaFracionada.FieldName = "Permitir Venda Fracionada"
        Me.ColPermitirVendaFracionada.Name = "ColPermitirVendaFracionada"
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowEdit = False
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowFocus = False
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPermitirVendaFracionada.OptionsColumn.ReadOnly = True
        Me.ColPermitirVendaFracionada.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColEstoqueOnLine
        '
        Me.ColEstoqueOnLine.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueOnLine.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseFont = True
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseForeColor = True
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstoqueOnLine.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstoqueOnLine.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueOnLine.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseFont = True
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstoqueOnLine.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstoqueOnLine.Caption = "Estoque OnLine"
        Me.ColEstoqueOnLine.FieldName = "Estoque OnLine"
        Me.ColEstoqueOnLine.Name = "ColEstoqueOnLine"
        Me.ColEstoqueOnLine.OptionsColumn.AllowEdit = False
        Me.ColEstoqueOnLine.OptionsColumn.AllowFocus = False
        Me.ColEstoqueOnLine.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColEstoqueOnLine.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColEstoqueOnLine.OptionsColumn.ReadOnly = True
        Me.ColEstoqueOnLine.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirBoqueta
        '
        Me.ColImprimirBoqueta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirBoqueta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseFont = True
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirBoqueta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirBoqueta.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirBoqueta.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirBoqueta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirBoqueta.Caption = "Iprimir Boqueta"
        Me.ColImprimirBoqueta.FieldName = "Imprimir Boqueta"
        Me.ColImprimirBoqueta.Name = "ColImprimirBoqueta"
        Me.ColImprimirBoqueta.OptionsColumn.AllowEdit = False
        Me.ColImprimirBoqueta.OptionsColumn.AllowFocus = False
        Me.ColImprimirBoqueta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirBoqueta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirBoqueta.OptionsColumn.ReadOnly = True
        Me.ColImprimirBoqueta.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirTickets1a1
        '
        Me.ColImprimirTickets1a1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirTickets1a1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseFont = True
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirTickets1a1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirTickets1a1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirTickets1a1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirTickets1a1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirTickets1a1.Caption = "Tickets 1 a 1"
        Me.ColImprimirTickets1a1.FieldName = "Imprimir Ticket 1 a 1"
        Me.ColImprimirTickets1a1.Name = "ColImprimirTickets1a1"
        Me.ColImprimirTickets1a1.OptionsColumn.AllowEdit = False
        Me.ColImprimirTickets1a1.OptionsColumn.AllowFocus = False
        Me.ColImprimirTickets1a1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirTickets1a1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirTickets1a1.OptionsColumn.ReadOnly = True
        Me.ColImprimirTickets1a1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColComplemento
        '
        Me.ColComplemento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColComplemento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceCell.Options.UseFont = True
        Me.ColComplemento.AppearanceCell.Options.UseForeColor = True
        Me.ColComplemento.AppearanceCell.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComplemento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColComplemento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceHeader.Options.UseFont = True
        Me.ColComplemento.AppearanceHeader.Options.UseForeColor = True
        Me.ColComplemento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        Me.ColComplemento.OptionsColumn.AllowEdit = False
        Me.ColComplemento.OptionsColumn.AllowFocus = False
        Me.ColComplemento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColComplemento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColComplemento.OptionsColumn.ReadOnly = True
        Me.ColComplemento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDescontoAutomatico
        '
        Me.ColDescontoAutomatico.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescontoAutomatico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseFont = True
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseForeColor = True
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseTextOptions = True
        Me.ColDescontoAutomatico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDescontoAutomatico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescontoAutomatico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseFont = True
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseForeColor = True
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDescontoAutomatico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDescontoAutomatico.Caption = "Desconto Auto."
        Me.ColDescontoAutomatico.FieldName = "Desconto Automatico"
        Me.ColDescontoAutomatico.Name = "ColDescontoAutomatico"
        Me.ColDescontoAutomatico.OptionsColumn.AllowEdit = False
        Me.ColDescontoAutomatico.OptionsColumn.AllowFocus = False
        Me.ColDescontoAutomatico.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescontoAutomatico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescontoAutomatico.OptionsColumn.ReadOnly = True
        Me.ColDescontoAutomatico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCFOP
        '
        Me.ColCFOP.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCFOP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCFOP.AppearanceCell.Options.UseFont = True
        Me.ColCFOP.AppearanceCell.Options.UseForeColor = True
        Me.ColCFOP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCFOP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCFOP.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCFOP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCFOP.AppearanceHeader.Options.UseFont = True
        Me.ColCFOP.AppearanceHeader.Options.UseForeColor = True
        Me.ColCFOP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCFOP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCFOP.Caption = "CFOP"
        Me.ColCFOP.FieldName = "CFOP"
        Me.ColCFOP.Name = "ColCFOP"
        Me.ColCFOP.OptionsColumn.AllowEdit = False
        Me.ColCFOP.OptionsColumn.AllowFocus = False
        Me.ColCFOP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCFOP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCFOP.OptionsColumn.ReadOnly = True
        Me.ColCFOP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCST
        '
        Me.ColCST.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCST.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCST.AppearanceCell.Options.UseFont = True

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        'ColCST
        '
        Me.ColCST.AppearanceCell.Options.UseForeColor = True
        Me.ColCST.AppearanceCell.Options.UseTextOptions = True
        Me.ColCST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCST.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCST.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCST.AppearanceHeader.Options.UseFont = True
        Me.ColCST.AppearanceHeader.Options.UseForeColor = True
        Me.ColCST.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCST.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCST.Caption = "CST"
        Me.ColCST.FieldName = "CST"
        Me.ColCST.Name = "ColCST"
        Me.ColCST.OptionsColumn.AllowEdit = False
        Me.ColCST.OptionsColumn.AllowFocus = False
        Me.ColCST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCST.OptionsColumn.ReadOnly = True
        Me.ColCST.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIPI
        '
        Me.ColIPI.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceCell.Options.UseFont = True
        Me.ColIPI.AppearanceCell.Options.UseForeColor = True
        Me.ColIPI.AppearanceCell.Options.UseTextOptions = True
        Me.ColIPI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPI.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceHeader.Options.UseFont = True
        Me.ColIPI.AppearanceHeader.Options.UseForeColor = True
        Me.ColIPI.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIPI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPI.Caption = "IPI"
        Me.ColIPI.DisplayFormat.FormatString = "{0:n2}"
        Me.ColIPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIPI.FieldName = "IPI"
        Me.ColIPI.Name = "ColIPI"
        Me.ColIPI.OptionsColumn.AllowEdit = False
        Me.ColIPI.OptionsColumn.AllowFocus = False
        Me.ColIPI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPI.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPI.OptionsColumn.ReadOnly = True
        Me.ColIPI.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColReducaoICMS
        '
        Me.ColReducaoICMS.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReducaoICMS.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColReducaoICMS.AppearanceCell.Options.UseFont = True
        Me.ColReducaoICMS.AppearanceCell.Options.UseForeColor = True
        Me.ColReducaoICMS.AppearanceCell.Options.UseTextOptions = True
        Me.ColReducaoICMS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReducaoICMS.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReducaoICMS.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColReducaoICMS.AppearanceHeader.Options.UseFont = True
        Me.ColReducaoICMS.AppearanceHeader.Options.UseForeColor = True
        Me.ColReducaoICMS.AppearanceHeader.Options.UseTextOptions = True
        Me.ColReducaoICMS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReducaoICMS.Caption = "ICMS"
        Me.ColReducaoICMS.DisplayFormat.FormatString = "{0:n2}"
        Me.ColReducaoICMS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColReducaoICMS.FieldName = "Redução ICMS"
        Me.ColReducaoICMS.Name = "ColReducaoICMS"
        Me.ColReducaoICMS.OptionsColumn.AllowEdit = False
        Me.ColReducaoICMS.OptionsColumn.AllowFocus = False
        Me.ColReducaoICMS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColReducaoICMS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColReducaoICMS.OptionsColumn.ReadOnly = True
        Me.ColReducaoICMS.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColExigeObservacao
        '
        Me.ColExigeObservacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColExigeObservacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColExigeObservacao.AppearanceCell.Options.UseFont = True
        Me.ColExigeObservacao.AppearanceCell.Options.UseForeColor = True
        Me.ColExigeObservacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColExigeObservacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColExigeObservacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColExigeObservacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColExigeObservacao.AppearanceHeader.Options.UseFont = True
        Me.ColExigeObservacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColExigeObservacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColExigeObservacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColExigeObservacao.Caption = "Exige OBS."
        Me.ColExigeObservacao.FieldName = "Exige Observação"
        Me.ColExigeObservacao.Name = "ColExigeObservacao"
        Me.ColExigeObservacao.OptionsColumn.AllowEdit = False
        Me.ColExigeObservacao.OptionsColumn.AllowFocus = False
        Me.ColExigeObservacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColExigeObservacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColExigeObservacao.OptionsColumn.ReadOnly = True
        Me.ColExigeObservacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTributoCompra
        '
        Me.ColTributoCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributoCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTributoCompra.AppearanceCell.Options.UseFont = True
        Me.ColTributoCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColTributoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTributoCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributoCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTributoCompra.AppearanceHeader.Options.UseFont = True
        Me.ColTributoCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColTributoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTributoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTributoCompra.Caption = "Tributo Compra"
        Me.ColTributoCompra.FieldName = "Tributo Compra"
        Me.ColTributoCompra.Name = "ColTributoCompra"
        Me.ColTributoCompra.OptionsColumn.AllowEdit = False
        Me.ColTributoCompra.OptionsColumn.AllowFocus = False
        Me.ColTributoCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTributoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTributoCompra.OptionsColumn.ReadOnly = True
        Me.ColTributoCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTempoEntregaAdicional
        '
        Me.ColTempoEntregaAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTempoEntregaAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseFont = True
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColTempoEntregaAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTempoEntregaAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTempoEntregaAdicional.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseForeColor = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTempoEntregaAdicional.Caption = "Tempo Entrega Adicional"
        Me.ColTempoEntregaAdicional.FieldName = "Tempo Adicional Entrega"
        Me.ColTempoEntregaAdicional.Name = "ColTempoEntregaAdicional"
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowEdit = False
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowFocus = False
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTempoEntregaAdicional.OptionsColumn.ReadOnly = True
        Me.ColTempoEntregaAdicional.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColInventarionoFechamento
        '
        Me.ColInventarionoFechamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColInventarionoFechamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseFont = True
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseForeColor = True
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColInventarionoFechamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColInventarionoFechamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColInventarionoFechamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseFont = True
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseForeColor = True
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColInventarionoFechamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColInventarionoFechamento.Caption = "Inventário no Fechamento"
        Me.ColInventarionoFechamento.FieldName = "Inventario no Fechamento"
        Me.ColInventarionoFechamento.Name = "ColInventarionoFechamento"
        Me.ColInventarionoFechamento.OptionsColumn.AllowEdit = False
        Me.ColInventarionoFechamento.OptionsColumn.AllowFocus = False
        Me.ColInventarionoFechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColInventarionoFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColInventarionoFechamento.OptionsColumn.ReadOnly = True
        Me.ColInventarionoFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIntegracaoDigitot
        '
        Me.ColIntegracaoDigitot.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoDigitot.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseFont = True
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseForeColor = True
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseTextOptions = True
        Me.ColIntegracaoDigitot.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoDigitot.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoDigitot.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseFont = True
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseForeColor = True
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIntegracaoDigitot.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoDigitot.Caption = "Integração Digitot"
        Me.ColIntegracaoDigitot.FieldName = "Integracao Digitot"
        Me.ColIntegracaoDigitot.Name = "ColIntegracaoDigitot"
        Me.ColIntegracaoDigitot.OptionsColumn.AllowEdit = False
        Me.ColIntegracaoDigitot.OptionsColumn.AllowFocus = False
        Me.ColIntegracaoDigitot.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoDigitot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoDigitot.OptionsColumn.ReadOnly = True
        Me.ColIntegracaoDigitot.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMedidorFluxoDigitot
        '
        Me.ColMedidorFluxoDigitot.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMedidorFluxoDigitot.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseFont = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseForeColor = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseTextOptions = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMedidorFluxoDigitot.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseFont = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseForeColor = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMedidorFluxoDigitot.Caption = "Medidor Fluxo Digitot"
        Me.ColMedidorFluxoDigitot.FieldName = "Medidor Fluxo Digitot"
        Me.ColMedidorFluxoDigitot.Name = "ColMedidorFluxoDigitot"
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowEdit = False
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowFocus = False
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMedidorFluxoDigitot.OptionsColumn.ReadOnly = True
        Me.ColMedidorFluxoDigitot.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIntegracaoChoppControl
        '
        Me.ColIntegracaoChoppControl.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoChoppControl.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseFont = True
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseForeColor = True
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseTextOptions = True
        Me.ColIntegracaoChoppControl.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoChoppControl.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoChoppControl.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseFont = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseForeColor = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoChoppControl.Caption = "Integração Chopp Control"
        Me.ColIntegracaoChoppControl.FieldName = "Integracao Chopp Control"
        Me.ColIntegracaoChoppControl.Name = "ColIntegracaoChoppControl"
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowEdit = False
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowFocus = False
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoChoppControl.OptionsColumn.ReadOnly = True
        Me.ColIntegracaoChoppControl.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProdutoHappyHour
        '
        Me.ColProdutoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColProdutoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProdutoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoHappyHour.Caption = "Produto Happy Hour"
        Me.ColProdutoHappyHour.FieldName = "Produto Happy Hour"
        Me.ColProdutoHappyHour.Name = "ColProdutoHappyHour"
        Me.ColProdutoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColProdutoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColProdutoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColProdutoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAbateProdutoHappyHour
        '
        Me.ColAbateProdutoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAbateProdutoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAbateProdutoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAbateProdutoHappyHour.Caption = "Abate Produto Happy Hour"
        Me.ColAbateProdutoHappyHour.FieldName = "Abate Produto Happy Hour"
        Me.ColAbateProdutoHappyHour.Name = "ColAbateProdutoHappyHour"
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAbateProdutoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColAbateProdutoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCodigoHappyHour
        '
        Me.ColCodigoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoHappyHour.Caption = "Cádigo Happy Hour"
        Me.ColCodigoHappyHour.FieldName = "Codigo Happy Hour"
        Me.ColCodigoHappyHour.Name = "ColCodigoHappyHour"
        Me.ColCodigoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColCodigoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColCodigoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColCodigoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMenordeIdade
        '
        Me.ColMenordeIdade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMenordeIdade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMenordeIdade.AppearanceCell.Options.UseFont = True
        Me.ColMenordeIdade.AppearanceCell.Options.UseForeColor = True
        Me.ColMenordeIdade.AppearanceCell.Options.UseTextOptions = True
        Me.ColMenordeIdade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMenordeIdade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMenordeIdade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMenordeIdade.AppearanceHeader.Options.UseFont = True
        Me.ColMenordeIdade.AppearanceHeader.Options.UseForeColor = True
        Me.ColMenordeIdade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMenordeIdade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMenordeIdade.Caption = "Menor de Idade"
        Me.ColMenordeIdade.FieldName = "Menor de Idade"
        Me.ColMenordeIdade.Name = "ColMenordeIdade"
        Me.ColMenordeIdade.OptionsColumn.AllowEdit = False
        Me.ColMenordeIdade.OptionsColumn.AllowFocus = False
        Me.ColMenordeIdade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMenordeIdade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMenordeIdade.OptionsColumn.ReadOnly = True
        Me.ColMenordeIdade.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoBotaoPocket
        '
        Me.ColTextoBotaoPocket.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoPocket.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseFont = True
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoBotaoPocket.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoPocket.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoPocket.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseFont = True
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoBotaoPocket.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoPocket.Caption = "Texto Botão Pocket"
        Me.ColTextoBotaoPocket.FieldName = "Texto Botao Pocket"
        Me.ColTextoBotaoPocket.Name = "ColTextoBotaoPocket"
        Me.ColTextoBotaoPocket.OptionsColumn.AllowEdit = False
        Me.ColTextoBotaoPocket.OptionsColumn.AllowFocus = False
        Me.ColTextoBotaoPocket.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoPocket.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoPocket.OptionsColumn.ReadOnly = True
        Me.ColTextoBotaoPocket.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColBloquearPreco
        '
        Me.ColBloquearPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBloquearPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBloquearPreco.AppearanceCell.Options.UseFont = True
        Me.ColBloquearPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColBloquearPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColBloquearPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColBloquearPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBloquearPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColBloquearPreco.AppearanceHeader.Options.UseFont = True
        Me.ColBloquearPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColBloquearPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColBloquearPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColBloquearPreco.Caption = "Bloquear Preço"
        Me.ColBloquearPreco.FieldName = "Bloquear Preço"
        Me.ColBloquearPreco.Name = "ColBloquearPreco"
        Me.ColBloquearPreco.OptionsColumn.AllowEdit = False
        Me.ColBloquearPreco.OptionsColumn.AllowFocus = False
        Me.ColBloquearPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColBloquearPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColBloquearPreco.OptionsColumn.ReadOnly = True
        Me.ColBloquearPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAtualizacaoPreco
        '
        Me.ColAtualizacaoPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseFont = True
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColAtualizacaoPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseFont = True
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAtualizacaoPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoPreco.Caption = "Atualização Preço"
        Me.ColAtualizacaoPreco.FieldName = "Atualizacao Preço"
        Me.ColAtualizacaoPreco.Name = "ColAtualizacaoPreco"
        Me.ColAtualizacaoPreco.OptionsColumn.AllowEdit = False
        Me.ColAtualizacaoPreco.OptionsColumn.AllowFocus = False
        Me.ColAtualizacaoPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoPreco.OptionsColumn.ReadOnly = True
        Me.ColAtualizacaoPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColNovoPreco
        '
        Me.ColNovoPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNovoPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNovoPreco.AppearanceCell.Options.UseFont = True
        Me.ColNovoPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColNovoPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNovoPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNovoPreco.AppearanceHeader.Options.UseFont = True
        Me.ColNovoPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColNovoPreco.Caption = "Novo Preço"
        Me.ColNovoPreco.DisplayFormat.FormatString = "{0:n2}"
        Me.ColNovoPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColNovoPreco.FieldName = "Novo Preço"
        Me.ColNovoPreco.Name = "ColNovoPreco"
        Me.ColNovoPreco.OptionsColumn.AllowEdit = False
        Me.ColNovoPreco.OptionsColumn.AllowFocus = False
        Me.ColNovoPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColNovoPreco.OptionsColumn.ReadOnly = True
        Me.ColNovoPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIAT
        '
        Me.ColIAT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIAT.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIAT.AppearanceCell.Options.UseFont = True
        Me.ColIAT.AppearanceCell.Options.UseForeColor = True
        Me.ColIAT.AppearanceCell.Options.UseTextOptions = True
        Me.ColIAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIAT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIAT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIAT.AppearanceHeader.Options.UseFont = True
        Me.ColIAT.AppearanceHeader.Options.UseForeColor = True
        Me.ColIAT.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIAT.Caption = "IAT"
        Me.ColIAT.FieldName = "IAT"
        Me.ColIAT.Name = "ColIAT"
        Me.ColIAT.OptionsColumn.AllowEdit = False
        Me.ColIAT.OptionsColumn.AllowFocus = False
        Me.ColIAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIAT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIAT.OptionsColumn.ReadOnly = True
        Me.ColIAT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIPPT
        '
        Me.ColIPPT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPPT.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIPPT.AppearanceCell.Options.UseFont = True
        Me.ColIPPT.AppearanceCell.Options.UseForeColor = True
        Me.ColIPPT.AppearanceCell.Options.UseTextOptions = True
        Me.ColIPPT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPPT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPPT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIPPT.AppearanceHeader.Options.UseFont = True
        Me.ColIPPT.AppearanceHeader.Options.UseForeColor = True
        Me.ColIPPT.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIPPT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPPT.Caption = "IPPT"
        Me.ColIPPT.FieldName = "IPPT"
        Me.ColIPPT.Name = "ColIPPT"
        Me.ColIPPT.OptionsColumn.AllowEdit = False
        Me.ColIPPT.OptionsColumn.AllowFocus = False
        Me.ColIPPT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPPT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPPT.OptionsColumn.ReadOnly = True
        Me.ColIPPT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDataAtualizacaoNaoExibirnoCardapio
        '
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualizacaoNaoExibirnoCardapio.Caption = "Data Atualização Não Exibir no Cardápio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.DisplayFormat.FormatString = "d"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataAtualizacaoNaoExibirnoCardapio.FieldName = "Data Atualização Não Exibir no Cardápio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.Name = "ColDataAtualizacaoNaoExibirnoCardapio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAtualizacaoNaoExibirnoCardapio
        '
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoNaoExibirnoCardapio.Caption = "Atualização Não Exibir no Cardápio"
        Me.ColAtualizacaoNaoExibirnoCardapio.FieldName = "Atualização Não Exibir no Cardápio"
        Me.ColAtualizacaoNaoExibirnoCardapio.Name = "ColAtualizacaoNaoExibirnoCardapio"
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPeriodicidadeInventario
        '
        Me.ColPeriodicidadeInventario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodicidadeInventario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseFont = True
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseForeColor = True
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodicidadeInventario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodicidadeInventario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodicidadeInventario.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseFont = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseForeColor = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodicidadeInventario.Caption = "Periodicidade Inventario"
        Me.ColPeriodicidadeInventario.FieldName = "Periodicidade Inventario"
        Me.ColPeriodicidadeInventario.Name = "ColPeriodicidadeInventario"
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowEdit = False
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowFocus = False
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodicidadeInventario.OptionsColumn.ReadOnly = True
        Me.ColPeriodicidadeInventario.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOrdemTouch
        '
        Me.ColOrdemTouch.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemTouch.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemTouch.AppearanceCell.Options.UseFont = True
        Me.ColOrdemTouch.AppearanceCell.Options.UseForeColor = True
        Me.ColOrdemTouch.AppearanceCell.Options.UseTextOptions = True
        Me.ColOrdemTouch.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemTouch.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemTouch.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemTouch.AppearanceHeader.Options.UseFont = True
        Me.ColOrdemTouch.AppearanceHeader.Options.UseForeColor = True
        Me.ColOrdemTouch.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOrdemTouch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemTouch.Caption = "Ordem Touch"
        Me.ColOrdemTouch.FieldName = "Ordem Touch"
        Me.ColOrdemTouch.Name = "ColOrdemTouch"
        Me.ColOrdemTouch.OptionsColumn.AllowEdit = False
        Me.ColOrdemTouch.OptionsColumn.AllowFocus = False
        Me.ColOrdemTouch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemTouch.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemTouch.OptionsColumn.ReadOnly = True
        Me.ColOrdemTouch.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMaisVendidos
        '
        Me.ColMaisVendidos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMaisVendidos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMaisVendidos.AppearanceCell.Options.UseFont = True
        Me.ColMaisVendidos.AppearanceCell.Options.UseForeColor = True
        Me.ColMaisVendidos.AppearanceCell.Options.UseTextOptions = True
        Me.ColMaisVendidos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMaisVendidos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMaisVendidos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMaisVendidos.AppearanceHeader.Options.UseFont = True
        Me.ColMaisVendidos.AppearanceHeader.Options.UseForeColor = True
        Me.ColMaisVendidos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMaisVendidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMaisVendidos.Caption = "Mais Vendidos"
        Me.ColMaisVendidos.FieldName = "Mais Vendidos"
        Me.ColMaisVendidos.Name = "ColMaisVendidos"
        Me.ColMaisVendidos.OptionsColumn.AllowEdit = False
        Me.ColMaisVendidos.OptionsColumn.AllowFocus = False
        Me.ColMaisVendidos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMaisVendidos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMaisVendidos.OptionsColumn.ReadOnly = True
        Me.ColMaisVendidos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOrdemMaisVendidos
        '
        Me.ColOrdemMaisVendidos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemMaisVendidos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseFont = True
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseForeColor = True
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseTextOptions = True
        Me.ColOrdemMaisVendidos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemMaisVendidos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemMaisVendidos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseFont = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseForeColor = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemMaisVendidos.Caption = "Ordem Mais Vendidos"
        Me.ColOrdemMaisVendidos.FieldName = "Ordem Mais Vendidos"
        Me.ColOrdemMaisVendidos.Name = "ColOrdemMaisVendidos"
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowEdit = False
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowFocus = False
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemMaisVendidos.OptionsColumn.ReadOnly = True
        Me.ColOrdemMaisVendidos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPlanodeContas
        '
        Me.ColPlanodeContas.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas.AppearanceCell.Options.UseFont = True
        Me.ColPlanodeContas.AppearanceCell.Options.UseForeColor = True
        Me.ColPlanodeContas.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlanodeContas.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas.AppearanceHeader.Options.UseFont = True
        Me.ColPlanodeContas.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlanodeContas.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlanodeContas.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas.Caption = "Plano de Contas"
        Me.ColPlanodeContas.FieldName = "Plano de Contas"
        Me.ColPlanodeContas.Name = "ColPlanodeContas"
        Me.ColPlanodeContas.OptionsColumn.AllowEdit = False
        Me.ColPlanodeContas.OptionsColumn.AllowFocus = False
        Me.ColPlanodeContas.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas.OptionsColumn.ReadOnly = True
        Me.ColPlanodeContas.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPlanodeContas2
        '
        Me.ColPlanodeContas2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas2.AppearanceCell.Options.UseFont = True
        Me.ColPlanodeContas2.AppearanceCell.Options.UseForeColor = True
        Me.ColPlanodeContas2.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlanodeContas2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseFont = True
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlanodeContas2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas2.Caption = "Plano de Contas 2"
        Me.ColPlanodeContas2.FieldName = "Plano de Contas2"
        Me.ColPlanodeContas2.Name = "ColPlanodeContas2"
        Me.ColPlanodeContas2.OptionsColumn.AllowEdit = False
        Me.ColPlanodeContas2.OptionsColumn.AllowFocus = False
        Me.ColPlanodeContas2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas2.OptionsColumn.ReadOnly = True
        Me.ColPlanodeContas2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirMonitor
        '
        Me.ColImprimirMonitor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirMonitor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirMonitor.AppearanceCell.Options.UseFont = True
        Me.ColImprimirMonitor.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirMonitor.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirMonitor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirMonitor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirMonitor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirMonitor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirMonitor.Caption = "Imprimir Monitor"
        Me.ColImprimirMonitor.FieldName = "Imprimir Monitor"
        Me.ColImprimirMonitor.Name = "ColImprimirMonitor"
        Me.ColImprimirMonitor.OptionsColumn.AllowEdit = False
        Me.ColImprimirMonitor.OptionsColumn.AllowFocus = False
        Me.ColImprimirMonitor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirMonitor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirMonitor.OptionsColumn.ReadOnly = True
        Me.ColImprimirMonitor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColNaoExibirnoCardapio
        '
        Me.ColNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.ColNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoExibirnoCardapio.Caption = "Não Exibe no Cardápio"
        Me.ColNaoExibirnoCardapio.FieldName = "Não Exibir no Cardápio"
        Me.ColNaoExibirnoCardapio.Name = "ColNaoExibirnoCardapio"
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColNaoVendavel.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoVendavel.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoVendavel.AppearanceCell.Options.UseFont = True
        Me.ColNaoVendavel.AppearanceCell.Options.UseForeColor = True
        Me.ColNaoVendavel.AppearanceCell.Options.UseTextOptions = True
        Me.ColNaoVendavel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoVendavel.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoVendavel.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoVendavel.AppearanceHeader.Options.UseFont = True
        Me.ColNaoVendavel.AppearanceHeader.Options.UseForeColor = True
        Me.ColNaoVendavel.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNaoVendavel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoVendavel.Caption = "Não Vendável"
        Me.ColNaoVendavel.FieldName = "Nao Vendavel"
        Me.ColNaoVendavel.Name = "ColNaoVendavel"
        Me.ColNaoVendavel.OptionsColumn.AllowEdit = False
        Me.ColNaoVendavel.OptionsColumn.AllowFocus = False
        Me.ColNaoVendavel.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoVendavel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoVendavel.OptionsColumn.ReadOnly = True
        Me.ColNaoVendavel.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColNaoVendavel.Width = 96
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        '
        '
        '
        '
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPanel1)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 454
        '
        'StiOutlookPanel1
        '
        Me.StiOutlookPanel1.Collapsed = False
        Me.StiOutlookPanel1.Controls.Add(Me.GroupBox2)
        Me.StiOutlookPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookPanel1.Location = New System.Drawing.Point(0, 580)
        Me.StiOutlookPanel1.Name = "StiOutlookPanel1"
        Me.StiOutlookPanel1.Size = New System.Drawing.Size(270, 22)
        Me.StiOutlookPanel1.TabIndex = 7
        Me.StiOutlookPanel1.Text = "Leiaute"
        Me.StiOutlookPanel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.btFiltrarSelecionaLeiaute)
        Me.GroupBox2.Controls.Add(Me.btFiltrarPadrao)
        Me.GroupBox2.Controls.Add(Me.btSalvaPadrao)
        Me.GroupBox2.Controls.Add(Me.btSalvaLeiaute)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 82)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'btFiltrarSelecionaLeiaute
        '
        Me.btFiltrarSelecionaLeiaute.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrarSelecionaLeiaute.ForeColor = System.Drawing.Color.Navy
        Me.btFiltrarSelecionaLeiaute.Image = Nothing
        Me.btFiltrarSelecionaLeiaute.Location = New System.Drawing.Point(104, 16)
        Me.btFiltrarSelecionaLeiaute.Name = "btFiltrarSelecionaLeiaute"
        Me.btFiltrarSelecionaLeiaute.Size = New System.Drawing.Size(136, 22)
        Me.btFiltrarSelecionaLeiaute.TabIndex = 462
        Me.btFiltrarSelecionaLeiaute.Text = "Filtrar Seleciona Leiaute"
        '
        'btFiltrarPadrao
        '
        Me.btFiltrarPadrao.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrarPadrao.ForeColor = System.Drawing.Color.Navy
        Me.btFiltrarPadrao.Image = Nothing
        Me.btFiltrarPadrao.Location = New System.Drawing.Point(104, 48)
        Me.btFiltrarPadrao.Name = "btFiltrarPadrao"
        Me.btFiltrarPadrao.Size = New System.Drawing.Size(136, 22)
        Me.btFiltrarPadrao.TabIndex = 460
        Me.btFiltrarPadrao.Text = "Filtrar Leiaute Padrão"
        '
        'btSalvaPadrao
        '
        Me.btSalvaPadrao.BackColor = System.Drawing.Color.Transparent
        Me.btSalvaPadrao.ForeColor = System.Drawing.Color.Navy
        Me.btSalvaPadrao.Image = Nothing
        Me.btSalvaPadrao.Location = New System.Drawing.Point(8, 48)
        Me.btSalvaPadrao.Name = "btSalvaPadrao"
        Me.btSalvaPadrao.Size = New System.Drawing.Size(88, 22)
        Me.btSalvaPadrao.TabIndex = 459
        Me.btSalvaPadrao.Text = "Salvar Padrão"
        '
        'btSalvaLeiaute
        '
        Me.btSalvaLeiaute.BackColor = System.Drawing.Color.Transparent
        Me.btSalvaLeiaute.ForeColor = System.Drawing.Color.Navy
        Me.btSalvaLeiaute.Image = Nothing
        Me.btSalvaLeiaute.Location = New System.Drawing.Point(8, 16)
        Me.btSalvaLeiaute.Name = "btSalvaLeiaute"
        Me.btSalvaLeiaute.Size = New System.Drawing.Size(88, 22)
        Me.btSalvaLeiaute.TabIndex = 461
        Me.btSalvaLeiaute.Text = "Salvar Leiaute"
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 290)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 290)
        Me.OutlookPanelLojas.TabIndex = 8
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'GridControlLojas.EmbeddedNavigator
        '
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 29)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(254, 251)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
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
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsBehavior.AutoExpandAllGroups = True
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
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'GridColumn2
        '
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
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 290)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Filtros"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.ChkExibirnoCardapio)
        Me.GroupBox1.Controls.Add(Me.chklstOpcoes)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 256)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Opcionais"
        '
        'ChkExibirnoCardapio
        '
        Me.ChkExibirnoCardapio.EditValue = True
        Me.ChkExibirnoCardapio.Location = New System.Drawing.Point(8, 200)
        Me.ChkExibirnoCardapio.Name = "ChkExibirnoCardapio"
        Me.ChkExibirnoCardapio.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExibirnoCardapio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkExibirnoCardapio.Properties.Appearance.Options.UseFont = True
        Me.ChkExibirnoCardapio.Properties.Appearance.Options.UseForeColor = True
        Me.ChkExibirnoCardapio.Properties.Caption = "Apenas que Exibem no Cardápio"
        Me.ChkExibirnoCardapio.Size = New System.Drawing.Size(216, 19)
        Me.ChkExibirnoCardapio.TabIndex = 456
        '
        'chklstOpcoes
        '
        Me.chklstOpcoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chklstOpcoes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chklstOpcoes.CheckOnClick = True
        Me.chklstOpcoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.chklstOpcoes.ForeColor = System.Drawing.Color.Navy
        Me.chklstOpcoes.Items.AddRange(New Object() {"Grupo", "Subgrupo", "Preço Venda", "Imposto", "Tributo", "Local Impressão", "Data Atualização", "Operador", "Quantidade Estoque", "Produto Composto", "Preço Compra", "Fornecedor", "Data Última Compra", "Dividido Por", "Unidade Compra", "Tecla terminal", "Pesável", "Processado", "Código Referência", "Cobrar Serviço", "Cobrar Consumação", "Pontos", "Setor", "Validade1", "Validade2", "Receita", "Descrição Produto", "Margem Lucro", "Texto Fiscal", "Texto Botão Touch", "Permitir Venda Fracionada", "Estoque OnLine", "Imprimir Boqueta", "Imprimir Ticket 1 a 1", "Complemento", "Desconto Automatico", "CFOP", "CST", "IPI", "Redução ICMS", "Exige Observação", "Tributo Compra", "Tempo Adicional Entrega", "Inventario no Fechamento", "Integracao Digitot", "Medidor Fluxo Digitot", "Integracao Chopp Control", "Produto Happy Hour", "Abate Produto Happy Hour", "Codigo Happy Hour", "Menor de Idade", "Texto Botao Pocket", "Bloquear Preço", "Atualização Preço", "Novo Preço", "IAT", "IPPT", "Data Atualização Não Exibir no Cardápio", "Atualização Não Exibir no Cardápio", "Periodicidade Inventario", "Ordem Touch", "Mais Vendidos", "Ordem Mais Vendidos", "Plano de Contas", "Plano de Contas2", "Imprimir Monitor", "Não Exibir no Cardápio", "Não Vendável"})
        Me.chklstOpcoes.Location = New System.Drawing.Point(8, 24)
        Me.chklstOpcoes.Name = "chklstOpcoes"
        Me.chklstOpcoes.Size = New System.Drawing.Size(224, 165)
        Me.chklstOpcoes.TabIndex = 454
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(184, 224)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_RelatorioCardapio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        'imlMenu
        '
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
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
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuImprime, Me.btnMenuImprime40Coluna, Me.btnMenuImprime80Coluna, Me.btnMenuImprime40ColunaCodigo, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt, Me.btnOk, Me.btnFim})
        Me.bmrMenu.MaxItemId = 11
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarName = "Tools"
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprime"
        Me.btnMenuImprime.Id = 1
        Me.btnMenuImprime.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime40Coluna), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime80Coluna), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime40ColunaCodigo)})
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprime40Coluna
        '
        Me.btnMenuImprime40Coluna.Caption = "40 Colunas"
        Me.btnMenuImprime40Coluna.Id = 2
        Me.btnMenuImprime40Coluna.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime40Coluna.Name = "btnMenuImprime40Coluna"
        '
        'btnMenuImprime80Coluna
        '
        Me.btnMenuImprime80Coluna.Caption = "80 Colunas"
        Me.btnMenuImprime80Coluna.Id = 3
        Me.btnMenuImprime80Coluna.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprime80Coluna.Name = "btnMenuImprime80Coluna"
        '
        'btnMenuImprime40ColunaCodigo
        '
        Me.btnMenuImprime40ColunaCodigo.Caption = "40 Colunas c/ Código"
        Me.btnMenuImprime40ColunaCodigo.Id = 4
        Me.btnMenuImprime40ColunaCodigo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuImprime40ColunaCodigo.Name = "btnMenuImprime40ColunaCodigo"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exporta"
        Me.btnMenuExportar.Id = 5
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 6
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHtml
        '
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 7
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        '
        'btnMenuExportaTxt
        '
        Me.btnMenuExportaTxt.Caption = "Txt"
        Me.btnMenuExportaTxt.Id = 8
        Me.btnMenuExportaTxt.Name = "btnMenuExportaTxt"
        '
        'btnOk
        '
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 9
        Me.btnOk.Name = "btnOk"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 10
        Me.btnFim.Name = "btnFim"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1024, 19)
        Me.lblRodape.Text = "F2 - Imprime 40 Colunas  |  F3 - Imprime 80 Colunas  |  F4 - Imprime 40 Colunas c/ Código"
        '
        'btMarcarTodos
        '
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Location = New System.Drawing.Point(150, 4)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodos.Text = "Marca Todas"
        Me.btMarcarTodos.UseVisualStyleBackColor = False
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
        '
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_RelatorioCardapio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listagem de Produtos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.StiOutlookPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ChkExibirnoCardapio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)

    End Sub

End Class
