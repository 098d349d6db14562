Partial Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Transferencia_Estoques_Lojas))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferencia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.ColPreço = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.EditaCalculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.chkEncerrada = New DevExpress.XtraEditors.CheckEdit
        Me.txtResponsavel = New Controles.TextoNumerico
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDataTransferencia = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.txtGrupo = New Controles.TextoNumerico
        Me.txtSubgrupo = New Controles.TextoNumerico
        Me.lblSubgrupo = New System.Windows.Forms.Label
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.txtCodigoTransferencia = New Controles.TextoNumerico
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.gbProduto = New System.Windows.Forms.GroupBox
        Me.btnAdicionar = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.txtQtdeOrigem = New Controles.TextoNumerico
        Me.txtQtdeDestino = New Controles.TextoNumerico
        Me.txtQtdeTransferencia = New Controles.TextoNumerico
        Me.lblQtdeDestino = New System.Windows.Forms.Label
        Me.lblQtdeTrasnferencia = New System.Windows.Forms.Label
        Me.lblQtdeOrigem = New System.Windows.Forms.Label
        Me.lblUnVenda = New System.Windows.Forms.Label
        Me.lblFator = New System.Windows.Forms.Label
        Me.lblPrecoCompra = New System.Windows.Forms.Label
        Me.lblUnCompra = New System.Windows.Forms.Label
        Me.txtPrecoCompra = New Controles.TextoNumerico
        Me.txtUnidadeVenda = New Controles.TextoNumerico
        Me.txtFator = New Controles.TextoNumerico
        Me.txtUnidadeCompra = New Controles.TextoNumerico
        Me.gbLojaDestino = New System.Windows.Forms.GroupBox
        Me.txtNomeDestino = New Controles.TextoNumerico
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLojaDestino = New Controles.TextoNumerico
        Me.Label13 = New System.Windows.Forms.Label
        Me.gbLojaOrigem = New System.Windows.Forms.GroupBox
        Me.txtNomeOrigem = New Controles.TextoNumerico
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtLojaOrigem = New Controles.TextoNumerico
        Me.Label10 = New System.Windows.Forms.Label
        Me.gbData = New System.Windows.Forms.GroupBox
        Me.gbContasPagar = New System.Windows.Forms.GroupBox
        Me.txtPlano2 = New Controles.TextoNumerico
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPlano1 = New Controles.TextoNumerico
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.DtVencimentoVarios = New DevExpress.XtraEditors.LookUpEdit
        Me.txtDataVencimento = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuOperacoesGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSelecionaProdutos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuOperacoesSelecionarProduto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesSelecionarGrupos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesSelecionarSubgrupos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesSelecionarFornecedores = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesCancelamento = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuOperacoesCancelamentoLinha = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesCancelamentoTotal = New DevExpress.XtraBars.BarButtonItem
        Me.btMenuImpressos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroLojas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroEstoque = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroComposicoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroGrupoSubgrupo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.cboEstoque = New DevExpress.XtraEditors.LookUpEdit
        Me.cboEstoqueDestino = New DevExpress.XtraEditors.LookUpEdit
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEncerrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbProduto.SuspendLayout()
        Me.gbLojaDestino.SuspendLayout()
        Me.gbLojaOrigem.SuspendLayout()
        Me.gbData.SuspendLayout()
        Me.gbContasPagar.SuspendLayout()
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstoqueDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(664, 376)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(11, 257)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.EditaCalculadora})
        Me.GridControl1.Size = New System.Drawing.Size(977, 376)
        Me.GridControl1.TabIndex = 1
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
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
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColQtdeTransferencia, Me.ColPreço, Me.ColValor, Me.ColUnidade})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPreço, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AllowFilter = False
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AllowFilter = False
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 204
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Nome Produto", "Total Itens: {0:n0}")})
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 317
        '
        'ColQtdeTransferencia
        '
        Me.ColQtdeTransferencia.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferencia.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferencia.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferencia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferencia.Caption = "Qtde Transf."
        Me.ColQtdeTransferencia.ColumnEdit = Me.Calculadora
        Me.ColQtdeTransferencia.DisplayFormat.FormatString = "{0:n4}"
        Me.ColQtdeTransferencia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeTransferencia.FieldName = "Quantidade Transferência"
        Me.ColQtdeTransferencia.Name = "ColQtdeTransferencia"
        Me.ColQtdeTransferencia.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferencia.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferencia.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferencia.OptionsFilter.AllowFilter = False
        Me.ColQtdeTransferencia.Visible = True
        Me.ColQtdeTransferencia.VisibleIndex = 2
        Me.ColQtdeTransferencia.Width = 141
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.Calculadora.Mask.EditMask = "{0:n2}"
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'ColPreço
        '
        Me.ColPreço.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPreço.AppearanceCell.Options.UseFont = True
        Me.ColPreço.AppearanceCell.Options.UseTextOptions = True
        Me.ColPreço.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPreço.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.Caption = "Preço Un."
        Me.ColPreço.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPreço.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPreço.FieldName = "Preço Compra"
        Me.ColPreço.Name = "ColPreço"
        Me.ColPreço.OptionsColumn.AllowEdit = False
        Me.ColPreço.OptionsColumn.AllowFocus = False
        Me.ColPreço.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPreço.OptionsColumn.ReadOnly = True
        Me.ColPreço.OptionsFilter.AllowFilter = False
        Me.ColPreço.Visible = True
        Me.ColPreço.VisibleIndex = 4
        Me.ColPreço.Width = 125
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.OptionsFilter.AllowFilter = False
        Me.ColValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 5
        Me.ColValor.Width = 129
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade Venda"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.OptionsFilter.AllowFilter = False
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 3
        Me.ColUnidade.Width = 59
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        Me.Calendario.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'EditaTexto
        '
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        '
        'EditaCalculadora
        '
        Me.EditaCalculadora.AutoHeight = False
        Me.EditaCalculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditaCalculadora.Name = "EditaCalculadora"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'chkEncerrada
        '
        Me.chkEncerrada.Location = New System.Drawing.Point(256, 40)
        Me.chkEncerrada.Name = "chkEncerrada"
        Me.chkEncerrada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkEncerrada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEncerrada.Properties.Appearance.Options.UseFont = True
        Me.chkEncerrada.Properties.Appearance.Options.UseForeColor = True
        Me.chkEncerrada.Properties.Caption = ""
        Me.chkEncerrada.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkEncerrada.Size = New System.Drawing.Size(24, 22)
        Me.chkEncerrada.TabIndex = 15
        Me.chkEncerrada.Visible = False
        '
        'txtResponsavel
        '
        Me.txtResponsavel.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtResponsavel.BackColor = System.Drawing.Color.White
        Me.txtResponsavel.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtResponsavel.Enabled = False
        Me.txtResponsavel.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavel.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtResponsavel.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtResponsavel.Location = New System.Drawing.Point(120, 40)
        Me.txtResponsavel.MaxLength = 10
        Me.txtResponsavel.MostrarMensagem = True
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(200, 21)
        Me.txtResponsavel.TabIndex = 1
        Me.txtResponsavel.TabStop = False
        Me.txtResponsavel.Text = "JOSE TESTE"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(120, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 454
        Me.Label7.Text = "Responsável"
        '
        'txtDataTransferencia
        '
        Me.txtDataTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataTransferencia.BackColor = System.Drawing.Color.White
        Me.txtDataTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtDataTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDataTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtDataTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtDataTransferencia.MaxLength = 10
        Me.txtDataTransferencia.MostrarMensagem = True
        Me.txtDataTransferencia.Name = "txtDataTransferencia"
        Me.txtDataTransferencia.Size = New System.Drawing.Size(88, 21)
        Me.txtDataTransferencia.TabIndex = 0
        Me.txtDataTransferencia.TabStop = False
        Me.txtDataTransferencia.Text = "12/12/2005"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 452
        Me.Label6.Text = "Data"
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(120, 72)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 192
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtGrupo.Enabled = False
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrupo.Location = New System.Drawing.Point(120, 88)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.MostrarMensagem = True
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Size = New System.Drawing.Size(104, 20)
        Me.txtGrupo.TabIndex = 6
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtSubgrupo.Enabled = False
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgrupo.Location = New System.Drawing.Point(240, 88)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.MostrarMensagem = True
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgrupo.TabIndex = 7
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(240, 72)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(64, 12)
        Me.lblSubgrupo.TabIndex = 191
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(120, 24)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeProduto.TabIndex = 190
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 12)
        Me.lblCodigoProduto.TabIndex = 189
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtCodigoTransferencia
        '
        Me.txtCodigoTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoTransferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtCodigoTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoTransferencia.Location = New System.Drawing.Point(184, 40)
        Me.txtCodigoTransferencia.MaxLength = 10
        Me.txtCodigoTransferencia.MostrarMensagem = True
        Me.txtCodigoTransferencia.Name = "txtCodigoTransferencia"
        Me.txtCodigoTransferencia.ReadOnly = True
        Me.txtCodigoTransferencia.Size = New System.Drawing.Size(72, 21)
        Me.txtCodigoTransferencia.TabIndex = 14
        Me.txtCodigoTransferencia.TabStop = False
        Me.txtCodigoTransferencia.Text = "Nº Transf"
        Me.txtCodigoTransferencia.Visible = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "X"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 52
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(999, 645)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.gbProduto)
        Me.GroupBox1.Controls.Add(Me.gbLojaDestino)
        Me.GroupBox1.Controls.Add(Me.gbLojaOrigem)
        Me.GroupBox1.Controls.Add(Me.gbData)
        Me.GroupBox1.Controls.Add(Me.gbContasPagar)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(977, 240)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'gbProduto
        '
        Me.gbProduto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbProduto.Controls.Add(Me.btnAdicionar)
        Me.gbProduto.Controls.Add(Me.lblNomeProduto)
        Me.gbProduto.Controls.Add(Me.txtGrupo)
        Me.gbProduto.Controls.Add(Me.lblGrupo)
        Me.gbProduto.Controls.Add(Me.txtSubgrupo)
        Me.gbProduto.Controls.Add(Me.lblSubgrupo)
        Me.gbProduto.Controls.Add(Me.lblCodigoProduto)
        Me.gbProduto.Controls.Add(Me.txtCodigoProduto)
        Me.gbProduto.Controls.Add(Me.txtNomeProduto)
        Me.gbProduto.Controls.Add(Me.txtQtdeOrigem)
        Me.gbProduto.Controls.Add(Me.txtQtdeDestino)
        Me.gbProduto.Controls.Add(Me.txtQtdeTransferencia)
        Me.gbProduto.Controls.Add(Me.lblQtdeDestino)
        Me.gbProduto.Controls.Add(Me.lblQtdeTrasnferencia)
        Me.gbProduto.Controls.Add(Me.lblQtdeOrigem)
        Me.gbProduto.Controls.Add(Me.lblUnVenda)
        Me.gbProduto.Controls.Add(Me.lblFator)
        Me.gbProduto.Controls.Add(Me.lblPrecoCompra)
        Me.gbProduto.Controls.Add(Me.lblUnCompra)
        Me.gbProduto.Controls.Add(Me.txtPrecoCompra)
        Me.gbProduto.Controls.Add(Me.txtUnidadeVenda)
        Me.gbProduto.Controls.Add(Me.txtFator)
        Me.gbProduto.Controls.Add(Me.txtUnidadeCompra)
        Me.gbProduto.Location = New System.Drawing.Point(16, 98)
        Me.gbProduto.Name = "gbProduto"
        Me.gbProduto.Size = New System.Drawing.Size(728, 128)
        Me.gbProduto.TabIndex = 3
        Me.gbProduto.TabStop = False
        Me.gbProduto.Text = " Produto"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdicionar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnAdicionar.Appearance.Options.UseForeColor = True
        Me.btnAdicionar.Location = New System.Drawing.Point(640, 42)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(72, 23)
        Me.btnAdicionar.TabIndex = 5
        Me.btnAdicionar.Text = "Adicionar"
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtNomeProduto.Enabled = False
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeProduto.Location = New System.Drawing.Point(120, 44)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(224, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'txtQtdeOrigem
        '
        Me.txtQtdeOrigem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeOrigem.BackColor = System.Drawing.Color.White
        Me.txtQtdeOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtQtdeOrigem.Enabled = False
        Me.txtQtdeOrigem.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtQtdeOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtQtdeOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQtdeOrigem.Location = New System.Drawing.Point(360, 44)
        Me.txtQtdeOrigem.MaxLength = 13
        Me.txtQtdeOrigem.MostrarMensagem = True
        Me.txtQtdeOrigem.Name = "txtQtdeOrigem"
        Me.txtQtdeOrigem.Size = New System.Drawing.Size(72, 20)
        Me.txtQtdeOrigem.TabIndex = 2
        Me.txtQtdeOrigem.Text = "1564"
        '
        'txtQtdeDestino
        '
        Me.txtQtdeDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeDestino.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeDestino.BackColor = System.Drawing.Color.White
        Me.txtQtdeDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtQtdeDestino.Enabled = False
        Me.txtQtdeDestino.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeDestino.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtQtdeDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtQtdeDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQtdeDestino.Location = New System.Drawing.Point(448, 44)
        Me.txtQtdeDestino.MaxLength = 13
        Me.txtQtdeDestino.MostrarMensagem = True
        Me.txtQtdeDestino.Name = "txtQtdeDestino"
        Me.txtQtdeDestino.Size = New System.Drawing.Size(72, 20)
        Me.txtQtdeDestino.TabIndex = 3
        Me.txtQtdeDestino.Text = "1564"
        '
        'txtQtdeTransferencia
        '
        Me.txtQtdeTransferencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeTransferencia.BackColor = System.Drawing.Color.White
        Me.txtQtdeTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtQtdeTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtdeTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtQtdeTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtQtdeTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQtdeTransferencia.Location = New System.Drawing.Point(536, 44)
        Me.txtQtdeTransferencia.MaxLength = 13
        Me.txtQtdeTransferencia.MostrarMensagem = True
        Me.txtQtdeTransferencia.Name = "txtQtdeTransferencia"
        Me.txtQtdeTransferencia.Size = New System.Drawing.Size(88, 20)
        Me.txtQtdeTransferencia.TabIndex = 4
        Me.txtQtdeTransferencia.Text = "1564"
        '
        'lblQtdeDestino
        '
        Me.lblQtdeDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtdeDestino.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtdeDestino.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeDestino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeDestino.Location = New System.Drawing.Point(448, 28)
        Me.lblQtdeDestino.Name = "lblQtdeDestino"
        Me.lblQtdeDestino.Size = New System.Drawing.Size(72, 12)
        Me.lblQtdeDestino.TabIndex = 447
        Me.lblQtdeDestino.Text = "Qtde Destino"
        Me.lblQtdeDestino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQtdeTrasnferencia
        '
        Me.lblQtdeTrasnferencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtdeTrasnferencia.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtdeTrasnferencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeTrasnferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeTrasnferencia.Location = New System.Drawing.Point(536, 28)
        Me.lblQtdeTrasnferencia.Name = "lblQtdeTrasnferencia"
        Me.lblQtdeTrasnferencia.Size = New System.Drawing.Size(104, 12)
        Me.lblQtdeTrasnferencia.TabIndex = 448
        Me.lblQtdeTrasnferencia.Text = "Qtde Transferência"
        Me.lblQtdeTrasnferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQtdeOrigem
        '
        Me.lblQtdeOrigem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtdeOrigem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtdeOrigem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeOrigem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeOrigem.Location = New System.Drawing.Point(360, 28)
        Me.lblQtdeOrigem.Name = "lblQtdeOrigem"
        Me.lblQtdeOrigem.Size = New System.Drawing.Size(72, 12)
        Me.lblQtdeOrigem.TabIndex = 446
        Me.lblQtdeOrigem.Text = "Qtde Origem"
        Me.lblQtdeOrigem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnVenda
        '
        Me.lblUnVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUnVenda.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnVenda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnVenda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnVenda.Location = New System.Drawing.Point(448, 76)
        Me.lblUnVenda.Name = "lblUnVenda"
        Me.lblUnVenda.Size = New System.Drawing.Size(65, 12)
        Me.lblUnVenda.TabIndex = 451
        Me.lblUnVenda.Text = "Un. Venda"
        Me.lblUnVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFator
        '
        Me.lblFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFator.Location = New System.Drawing.Point(536, 76)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(65, 12)
        Me.lblFator.TabIndex = 453
        Me.lblFator.Text = "Fator"
        Me.lblFator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrecoCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(360, 76)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(65, 12)
        Me.lblPrecoCompra.TabIndex = 450
        Me.lblPrecoCompra.Text = "Custo Un."
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnCompra
        '
        Me.lblUnCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnCompra.Location = New System.Drawing.Point(640, 76)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 12)
        Me.lblUnCompra.TabIndex = 456
        Me.lblUnCompra.Text = "Un. Compra"
        Me.lblUnCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtPrecoCompra.Enabled = False
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPrecoCompra.Location = New System.Drawing.Point(360, 92)
        Me.txtPrecoCompra.MaxLength = 13
        Me.txtPrecoCompra.MostrarMensagem = True
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtPrecoCompra.TabIndex = 8
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtUnidadeVenda.Enabled = False
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtUnidadeVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(448, 92)
        Me.txtUnidadeVenda.MaxLength = 13
        Me.txtUnidadeVenda.MostrarMensagem = True
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeVenda.TabIndex = 9
        Me.txtUnidadeVenda.Text = "UN"
        '
        'txtFator
        '
        Me.txtFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtFator.Location = New System.Drawing.Point(536, 92)
        Me.txtFator.MaxLength = 13
        Me.txtFator.MostrarMensagem = True
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(88, 20)
        Me.txtFator.TabIndex = 10
        Me.txtFator.Text = "12"
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtUnidadeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(640, 92)
        Me.txtUnidadeCompra.MaxLength = 13
        Me.txtUnidadeCompra.MostrarMensagem = True
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeCompra.TabIndex = 11
        Me.txtUnidadeCompra.Text = "CX"
        '
        'gbLojaDestino
        '
        Me.gbLojaDestino.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbLojaDestino.Controls.Add(Me.txtNomeDestino)
        Me.gbLojaDestino.Controls.Add(Me.Label12)
        Me.gbLojaDestino.Controls.Add(Me.txtLojaDestino)
        Me.gbLojaDestino.Controls.Add(Me.Label13)
        Me.gbLojaDestino.Location = New System.Drawing.Point(664, 18)
        Me.gbLojaDestino.Name = "gbLojaDestino"
        Me.gbLojaDestino.Size = New System.Drawing.Size(296, 72)
        Me.gbLojaDestino.TabIndex = 2
        Me.gbLojaDestino.TabStop = False
        Me.gbLojaDestino.Text = " Loja Destino"
        '
        'txtNomeDestino
        '
        Me.txtNomeDestino.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDestino.BackColor = System.Drawing.Color.White
        Me.txtNomeDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtNomeDestino.Enabled = False
        Me.txtNomeDestino.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDestino.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeDestino.Location = New System.Drawing.Point(104, 40)
        Me.txtNomeDestino.MaxLength = 13
        Me.txtNomeDestino.MostrarMensagem = True
        Me.txtNomeDestino.Name = "txtNomeDestino"
        Me.txtNomeDestino.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeDestino.TabIndex = 1
        Me.txtNomeDestino.Text = "MISTER CHEF FOOD"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(104, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 12)
        Me.Label12.TabIndex = 484
        Me.Label12.Text = "Nome"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLojaDestino
        '
        Me.txtLojaDestino.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaDestino.BackColor = System.Drawing.Color.White
        Me.txtLojaDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtLojaDestino.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaDestino.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtLojaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtLojaDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtLojaDestino.Location = New System.Drawing.Point(16, 40)
        Me.txtLojaDestino.MaxLength = 13
        Me.txtLojaDestino.MostrarMensagem = True
        Me.txtLojaDestino.Name = "txtLojaDestino"
        Me.txtLojaDestino.Size = New System.Drawing.Size(72, 20)
        Me.txtLojaDestino.TabIndex = 0
        Me.txtLojaDestino.Text = "2"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 12)
        Me.Label13.TabIndex = 482
        Me.Label13.Text = "Código"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLojaOrigem
        '
        Me.gbLojaOrigem.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbLojaOrigem.Controls.Add(Me.txtNomeOrigem)
        Me.gbLojaOrigem.Controls.Add(Me.Label11)
        Me.gbLojaOrigem.Controls.Add(Me.txtLojaOrigem)
        Me.gbLojaOrigem.Controls.Add(Me.Label10)
        Me.gbLojaOrigem.Location = New System.Drawing.Point(360, 18)
        Me.gbLojaOrigem.Name = "gbLojaOrigem"
        Me.gbLojaOrigem.Size = New System.Drawing.Size(296, 72)
        Me.gbLojaOrigem.TabIndex = 1
        Me.gbLojaOrigem.TabStop = False
        Me.gbLojaOrigem.Text = " Loja Origem"
        '
        'txtNomeOrigem
        '
        Me.txtNomeOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeOrigem.BackColor = System.Drawing.Color.White
        Me.txtNomeOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtNomeOrigem.Enabled = False
        Me.txtNomeOrigem.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeOrigem.Location = New System.Drawing.Point(104, 40)
        Me.txtNomeOrigem.MaxLength = 13
        Me.txtNomeOrigem.MostrarMensagem = True
        Me.txtNomeOrigem.Name = "txtNomeOrigem"
        Me.txtNomeOrigem.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeOrigem.TabIndex = 1
        Me.txtNomeOrigem.Text = "MISTER CHEF GRILL"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(104, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 12)
        Me.Label11.TabIndex = 480
        Me.Label11.Text = "Nome"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLojaOrigem
        '
        Me.txtLojaOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaOrigem.BackColor = System.Drawing.Color.White
        Me.txtLojaOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtLojaOrigem.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtLojaOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtLojaOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtLojaOrigem.Location = New System.Drawing.Point(16, 40)
        Me.txtLojaOrigem.MaxLength = 13
        Me.txtLojaOrigem.MostrarMensagem = True
        Me.txtLojaOrigem.Name = "txtLojaOrigem"
        Me.txtLojaOrigem.Size = New System.Drawing.Size(72, 20)
        Me.txtLojaOrigem.TabIndex = 0
        Me.txtLojaOrigem.Text = "1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 12)
        Me.Label10.TabIndex = 478
        Me.Label10.Text = "Código"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbData
        '
        Me.gbData.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbData.Controls.Add(Me.Label7)
        Me.gbData.Controls.Add(Me.txtDataTransferencia)
        Me.gbData.Controls.Add(Me.Label6)
        Me.gbData.Controls.Add(Me.txtResponsavel)
        Me.gbData.Controls.Add(Me.chkEncerrada)
        Me.gbData.Controls.Add(Me.txtCodigoTransferencia)
        Me.gbData.Location = New System.Drawing.Point(16, 18)
        Me.gbData.Name = "gbData"
        Me.gbData.Size = New System.Drawing.Size(336, 72)
        Me.gbData.TabIndex = 0
        Me.gbData.TabStop = False
        Me.gbData.Text = " Data"
        '
        'gbContasPagar
        '
        Me.gbContasPagar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbContasPagar.Controls.Add(Me.txtPlano2)
        Me.gbContasPagar.Controls.Add(Me.Label14)
        Me.gbContasPagar.Controls.Add(Me.txtPlano1)
        Me.gbContasPagar.Controls.Add(Me.Label15)
        Me.gbContasPagar.Controls.Add(Me.Label16)
        Me.gbContasPagar.Controls.Add(Me.DtVencimentoVarios)
        Me.gbContasPagar.Controls.Add(Me.txtDataVencimento)
        Me.gbContasPagar.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbContasPagar.Location = New System.Drawing.Point(752, 98)
        Me.gbContasPagar.Name = "gbContasPagar"
        Me.gbContasPagar.Size = New System.Drawing.Size(208, 128)
        Me.gbContasPagar.TabIndex = 446
        Me.gbContasPagar.TabStop = False
        Me.gbContasPagar.Text = " Contas a pagar"
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPlano2.Location = New System.Drawing.Point(112, 88)
        Me.txtPlano2.MaxLength = 100
        Me.txtPlano2.MostrarMensagem = True
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(80, 20)
        Me.txtPlano2.TabIndex = 2
        Me.txtPlano2.Tag = "OBRIGATORIO"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(112, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 12)
        Me.Label14.TabIndex = 295
        Me.Label14.Text = "Plano Contas 2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlano1
        '
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPlano1.Location = New System.Drawing.Point(16, 88)
        Me.txtPlano1.MaxLength = 100
        Me.txtPlano1.MostrarMensagem = True
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(80, 20)
        Me.txtPlano1.TabIndex = 1
        Me.txtPlano1.Tag = "OBRIGATORIO"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 12)
        Me.Label15.TabIndex = 293
        Me.Label15.Text = "Plano Contas"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 12)
        Me.Label16.TabIndex = 291
        Me.Label16.Text = "Data Vcto"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtVencimentoVarios
        '
        Me.DtVencimentoVarios.EditValue = New Date(2006, 1, 4, 23, 59, 57, 968)
        Me.DtVencimentoVarios.Location = New System.Drawing.Point(112, 40)
        Me.DtVencimentoVarios.Name = "DtVencimentoVarios"
        Me.DtVencimentoVarios.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DtVencimentoVarios.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.Appearance.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.Appearance.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBackColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBorderColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtVencimentoVarios.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Data Vencimento", "Vcto", 60, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valor", "Valor", 70, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Documento", 60, "Doc"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Histórico", 100, "Histórico")})
        Me.DtVencimentoVarios.Properties.DisplayMember = "Data Vencimento"
        Me.DtVencimentoVarios.Properties.DropDownRows = 10
        Me.DtVencimentoVarios.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.DtVencimentoVarios.Properties.NullText = ""
        Me.DtVencimentoVarios.Properties.PopupWidth = 300
        Me.DtVencimentoVarios.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.DtVencimentoVarios.Properties.ValueMember = "SupplierID"
        Me.DtVencimentoVarios.Size = New System.Drawing.Size(80, 20)
        Me.DtVencimentoVarios.TabIndex = 298
        Me.DtVencimentoVarios.Visible = False
        '
        'txtDataVencimento
        '
        Me.txtDataVencimento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVencimento.BackColor = System.Drawing.Color.White
        Me.txtDataVencimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CFNormal
        Me.txtDataVencimento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVencimento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVencimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVencimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataVencimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataVencimento.Location = New System.Drawing.Point(16, 40)
        Me.txtDataVencimento.MaxLength = 10
        Me.txtDataVencimento.MostrarMensagem = True
        Me.txtDataVencimento.Name = "txtDataVencimento"
        Me.txtDataVencimento.Size = New System.Drawing.Size(80, 20)
        Me.txtDataVencimento.TabIndex = 0
        Me.txtDataVencimento.Text = "10/10/2005"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(631, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 12)
        Me.Label8.TabIndex = 467
        Me.Label8.Text = "Estoque Destino"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(439, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 12)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Estoque Origem"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuOperacoesGravar, Me.btMenuImpressos, Me.btnMenuExportar, Me.btnMenuCadastros, Me.btnMenuCadastroEstoque, Me.btnMenuCadastroComposicoes, Me.btnMenuCadastroProdutos, Me.btnMenuCadastroGrupoSubgrupo, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoesCancelamento, Me.btnMenuOperacoesCancelamentoLinha, Me.btnMenuOperacoesCancelamentoTotal, Me.btnMenuCadastroLojas, Me.btnMenuExportarTXT, Me.btnMenuSelecionaProdutos, Me.btnMenuOperacoesSelecionarProduto, Me.btnMenuOperacoesSelecionarGrupos, Me.btnMenuOperacoesSelecionarSubgrupos, Me.btnMenuOperacoesSelecionarFornecedores})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 77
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btMenuImpressos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 35
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionaProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelamento)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOperacoesGravar
        '
        Me.btnMenuOperacoesGravar.Caption = "Gravar"
        Me.btnMenuOperacoesGravar.Id = 45
        Me.btnMenuOperacoesGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuOperacoesGravar.Name = "btnMenuOperacoesGravar"
        '
        'btnMenuSelecionaProdutos
        '
        Me.btnMenuSelecionaProdutos.Caption = "Selecionar"
        Me.btnMenuSelecionaProdutos.Id = 72
        Me.btnMenuSelecionaProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarGrupos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarSubgrupos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarFornecedores)})
        Me.btnMenuSelecionaProdutos.Name = "btnMenuSelecionaProdutos"
        Me.btnMenuSelecionaProdutos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuOperacoesSelecionarProduto
        '
        Me.btnMenuOperacoesSelecionarProduto.Caption = "Por Nome e Código"
        Me.btnMenuOperacoesSelecionarProduto.Id = 73
        Me.btnMenuOperacoesSelecionarProduto.Name = "btnMenuOperacoesSelecionarProduto"
        '
        'btnMenuOperacoesSelecionarGrupos
        '
        Me.btnMenuOperacoesSelecionarGrupos.Caption = "Por Grupo"
        Me.btnMenuOperacoesSelecionarGrupos.Id = 74
        Me.btnMenuOperacoesSelecionarGrupos.Name = "btnMenuOperacoesSelecionarGrupos"
        '
        'btnMenuOperacoesSelecionarSubgrupos
        '
        Me.btnMenuOperacoesSelecionarSubgrupos.Caption = "Por Subgrupo"
        Me.btnMenuOperacoesSelecionarSubgrupos.Id = 75
        Me.btnMenuOperacoesSelecionarSubgrupos.Name = "btnMenuOperacoesSelecionarSubgrupos"
        '
        'btnMenuOperacoesSelecionarFornecedores
        '
        Me.btnMenuOperacoesSelecionarFornecedores.Caption = "Por Fornecedor"
        Me.btnMenuOperacoesSelecionarFornecedores.Id = 76
        Me.btnMenuOperacoesSelecionarFornecedores.Name = "btnMenuOperacoesSelecionarFornecedores"
        '
        'btnMenuOperacoesCancelamento
        '
        Me.btnMenuOperacoesCancelamento.Caption = "Cancelar"
        Me.btnMenuOperacoesCancelamento.Id = 67
        Me.btnMenuOperacoesCancelamento.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelamentoLinha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelamentoTotal)})
        Me.btnMenuOperacoesCancelamento.Name = "btnMenuOperacoesCancelamento"
        '
        'btnMenuOperacoesCancelamentoLinha
        '
        Me.btnMenuOperacoesCancelamentoLinha.Caption = "Produto, Grupo ou Subgrupo Selecionado"
        Me.btnMenuOperacoesCancelamentoLinha.Id = 68
        Me.btnMenuOperacoesCancelamentoLinha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuOperacoesCancelamentoLinha.Name = "btnMenuOperacoesCancelamentoLinha"
        '
        'btnMenuOperacoesCancelamentoTotal
        '
        Me.btnMenuOperacoesCancelamentoTotal.Caption = "Transferência Atual"
        Me.btnMenuOperacoesCancelamentoTotal.Id = 69
        Me.btnMenuOperacoesCancelamentoTotal.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuOperacoesCancelamentoTotal.Name = "btnMenuOperacoesCancelamentoTotal"
        '
        'btMenuImpressos
        '
        Me.btMenuImpressos.Caption = "&Imprimir"
        Me.btMenuImpressos.Id = 46
        Me.btMenuImpressos.ImageIndex = 4
        Me.btMenuImpressos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeProdutos)})
        Me.btMenuImpressos.Name = "btMenuImpressos"
        Me.btMenuImpressos.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Caption = "Produtos"
        Me.btnMenuImprimeProdutos.Id = 57
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "&Exportar"
        Me.btnMenuExportar.Id = 47
        Me.btnMenuExportar.ImageIndex = 3
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        Me.btnMenuExportar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 54
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 55
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTXT
        '
        Me.btnMenuExportarTXT.Caption = "Texto"
        Me.btnMenuExportarTXT.Id = 71
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "&Cadastros"
        Me.btnMenuCadastros.Id = 48
        Me.btnMenuCadastros.ImageIndex = 2
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroComposicoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroGrupoSubgrupo)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroLojas
        '
        Me.btnMenuCadastroLojas.Caption = "Lojas"
        Me.btnMenuCadastroLojas.Id = 70
        Me.btnMenuCadastroLojas.Name = "btnMenuCadastroLojas"
        '
        'btnMenuCadastroEstoque
        '
        Me.btnMenuCadastroEstoque.Caption = "Estoque Auxiliar"
        Me.btnMenuCadastroEstoque.Id = 50
        Me.btnMenuCadastroEstoque.Name = "btnMenuCadastroEstoque"
        '
        'btnMenuCadastroProdutos
        '
        Me.btnMenuCadastroProdutos.Caption = "Produtos"
        Me.btnMenuCadastroProdutos.Id = 52
        Me.btnMenuCadastroProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.btnMenuCadastroProdutos.Name = "btnMenuCadastroProdutos"
        '
        'btnMenuCadastroComposicoes
        '
        Me.btnMenuCadastroComposicoes.Caption = "Composições de Produtos"
        Me.btnMenuCadastroComposicoes.Id = 51
        Me.btnMenuCadastroComposicoes.Name = "btnMenuCadastroComposicoes"
        '
        'btnMenuCadastroGrupoSubgrupo
        '
        Me.btnMenuCadastroGrupoSubgrupo.Caption = "Grupos e Subgrupos"
        Me.btnMenuCadastroGrupoSubgrupo.Id = 53
        Me.btnMenuCadastroGrupoSubgrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G))
        Me.btnMenuCadastroGrupoSubgrupo.Name = "btnMenuCadastroGrupoSubgrupo"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 707)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 670)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 670)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuExportar.Image.gif")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuImpressos.Image.gif")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAguarde.Location = New System.Drawing.Point(261, 328)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(496, 51)
        Me.lblAguarde.TabIndex = 499
        Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mensal para o SPED...."
        Me.lblAguarde.Visible = False
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 690)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblBarraRodape.TabIndex = 506
        Me.lblBarraRodape.Text = "F2 - Pesquisa (Código Produto) e (Lojas)  |  F5 - Gravar  |  F8 - Cancelar  |  F9 " & _
            "- Remover Linha Selecionada"
        '
        'cboEstoque
        '
        Me.cboEstoque.Location = New System.Drawing.Point(526, 12)
        Me.cboEstoque.MenuManager = Me.bmrMenu
        Me.cboEstoque.Name = "cboEstoque"
        Me.cboEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstoque.Size = New System.Drawing.Size(99, 20)
        Me.cboEstoque.TabIndex = 481
        Me.cboEstoque.Visible = False
        '
        'cboEstoqueDestino
        '
        Me.cboEstoqueDestino.Location = New System.Drawing.Point(725, 12)
        Me.cboEstoqueDestino.MenuManager = Me.bmrMenu
        Me.cboEstoqueDestino.Name = "cboEstoqueDestino"
        Me.cboEstoqueDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstoqueDestino.Size = New System.Drawing.Size(99, 20)
        Me.cboEstoqueDestino.TabIndex = 511
        Me.cboEstoqueDestino.Visible = False
        '
        'FRM_Transferencia_Estoques_Lojas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboEstoqueDestino)
        Me.Controls.Add(Me.cboEstoque)
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Transferencia_Estoques_Lojas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Estoques entre Lojas"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEncerrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbProduto.ResumeLayout(False)
        Me.gbProduto.PerformLayout()
        Me.gbLojaDestino.ResumeLayout(False)
        Me.gbLojaDestino.PerformLayout()
        Me.gbLojaOrigem.ResumeLayout(False)
        Me.gbLojaOrigem.PerformLayout()
        Me.gbData.ResumeLayout(False)
        Me.gbData.PerformLayout()
        Me.gbContasPagar.ResumeLayout(False)
        Me.gbContasPagar.PerformLayout()
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstoqueDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
