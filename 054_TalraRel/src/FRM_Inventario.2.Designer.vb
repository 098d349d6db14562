Partial Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Inventario))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColInventarioQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQtdeAtual = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.ColPrecoUnitario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDiferenca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPrecoCompra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPorUnidadeCompra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.EditaCalculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.txtUnidadeCompra = New Controles.TextoNumerico()
        Me.txtFator = New Controles.TextoNumerico()
        Me.lblFator = New System.Windows.Forms.Label()
        Me.lblUnCompra = New System.Windows.Forms.Label()
        Me.lblFornecedor = New System.Windows.Forms.Label()
        Me.txtGrupo = New Controles.TextoNumerico()
        Me.txtSubgrupo = New Controles.TextoNumerico()
        Me.lblSubgrupo = New System.Windows.Forms.Label()
        Me.lblNomeProduto = New System.Windows.Forms.Label()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.txtPrecoCompra = New Controles.TextoNumerico()
        Me.lblPrecoCompra = New System.Windows.Forms.Label()
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.txtFornecedor = New Controles.TextoNumerico()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkDataOntem = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkPorUNDCompra = New DevExpress.XtraEditors.CheckEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesSalvar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSelecionaProdutos = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesSelecionarGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesSelecionarSubgrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesSelecionarFornecedores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesSelecionarPeriodicidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCancelamento = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesCancelamentoLinha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCancelamentoTotal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesSelecionaInventarioPendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btMenuImpressos = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCadastroEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroComposicoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroGrupoSubgrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gbProduto = New System.Windows.Forms.GroupBox()
        Me.btnAdicionar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQuantidadeAtual = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQuantidadeContada = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUnidadeVenda = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPeriodicidade = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbData = New System.Windows.Forms.GroupBox()
        Me.cboEstoque = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboMotivoInventario = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtResponsavel = New Controles.TextoNumerico()
        Me.txtDataCotacao = New Controles.TextoNumerico()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoTransferencia = New Controles.TextoNumerico()
        Me.chkEncerrada = New System.Windows.Forms.CheckBox()
        Me.txtCodigoInventario = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkPorUNDCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbProduto.SuspendLayout()
        Me.gbData.SuspendLayout()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMotivoInventario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logotipo
        Me.PictureBox1.Location = New System.Drawing.Point(16, 344)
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
        Me.GridControl1.Location = New System.Drawing.Point(11, 192)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.EditaCalculadora})
        Me.GridControl1.Size = New System.Drawing.Size(977, 416)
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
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
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.Black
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColInventarioQuantidade, Me.ColQuantidade, Me.ColQtdeAtual, Me.ColPrecoUnitario, Me.ColFornecedor, Me.ColValor, Me.ColUnidade, Me.ColDiferenca, Me.ColPrecoCompra, Me.ColFator, Me.ColPorUnidadeCompra, Me.ColUnidade_2})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupPanelText = "Arraste a coluna aqui para agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCodigo, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.ColCodigo.Width = 179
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
        Me.ColProduto.Width = 185
        '
        'ColInventarioQuantidade
        '
        Me.ColInventarioQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColInventarioQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColInventarioQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColInventarioQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColInventarioQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColInventarioQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColInventarioQuantidade.Caption = "Qtde Contada"
        Me.ColInventarioQuantidade.DisplayFormat.FormatString = "{0:n3}"
        Me.ColInventarioQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColInventarioQuantidade.FieldName = "Inventario Contada"
        Me.ColInventarioQuantidade.Name = "ColInventarioQuantidade"
        Me.ColInventarioQuantidade.OptionsColumn.AllowEdit = False
        Me.ColInventarioQuantidade.OptionsColumn.AllowFocus = False
        Me.ColInventarioQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColInventarioQuantidade.OptionsColumn.ReadOnly = True
        Me.ColInventarioQuantidade.OptionsFilter.AllowFilter = False
        '
        'ColQuantidade
        '
        Me.ColQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidade.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ColQuantidade.Caption = "Qtde Contada"
        Me.ColQuantidade.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidade.FieldName = "Quantidade Contada"
        Me.ColQuantidade.Name = "ColQuantidade"
        Me.ColQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColQuantidade.OptionsFilter.AllowFilter = False
        Me.ColQuantidade.Visible = True
        Me.ColQuantidade.VisibleIndex = 2
        Me.ColQuantidade.Width = 106
        '
        'ColQtdeAtual
        '
        Me.ColQtdeAtual.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeAtual.AppearanceCell.Options.UseFont = True
        Me.ColQtdeAtual.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeAtual.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeAtual.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeAtual.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQtdeAtual.Caption = "Qtde Atual"
        Me.ColQtdeAtual.ColumnEdit = Me.Calculadora
        Me.ColQtdeAtual.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeAtual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeAtual.FieldName = "Quantidade Atual"
        Me.ColQtdeAtual.Name = "ColQtdeAtual"
        Me.ColQtdeAtual.OptionsColumn.AllowEdit = False
        Me.ColQtdeAtual.OptionsColumn.AllowFocus = False
        Me.ColQtdeAtual.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeAtual.OptionsColumn.ReadOnly = True
        Me.ColQtdeAtual.OptionsFilter.AllowFilter = False
        Me.ColQtdeAtual.Visible = True
        Me.ColQtdeAtual.VisibleIndex = 3
        Me.ColQtdeAtual.Width = 77
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.Calculadora.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.Calculadora.Mask.EditMask = "{0:n2}"
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'ColPrecoUnitario
        '
        Me.ColPrecoUnitario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoUnitario.AppearanceCell.Options.UseFont = True
        Me.ColPrecoUnitario.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoUnitario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPrecoUnitario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoUnitario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoUnitario.Caption = "Preco Un."
        Me.ColPrecoUnitario.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPrecoUnitario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoUnitario.FieldName = "Preço Unitário"
        Me.ColPrecoUnitario.Name = "ColPrecoUnitario"
        Me.ColPrecoUnitario.OptionsColumn.AllowEdit = False
        Me.ColPrecoUnitario.OptionsColumn.AllowFocus = False
        Me.ColPrecoUnitario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPrecoUnitario.OptionsColumn.ReadOnly = True
        Me.ColPrecoUnitario.OptionsFilter.AllowFilter = False
        Me.ColPrecoUnitario.Visible = True
        Me.ColPrecoUnitario.VisibleIndex = 6
        Me.ColPrecoUnitario.Width = 67
        '
        'ColFornecedor
        '
        Me.ColFornecedor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedor.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AllowFilter = False
        Me.ColFornecedor.Visible = True
        Me.ColFornecedor.VisibleIndex = 8
        Me.ColFornecedor.Width = 120
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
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
        Me.ColValor.VisibleIndex = 7
        Me.ColValor.Width = 64
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade Venda"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.OptionsFilter.AllowFilter = False
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 5
        Me.ColUnidade.Width = 29
        '
        'ColDiferenca
        '
        Me.ColDiferenca.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDiferenca.AppearanceCell.Options.UseFont = True
        Me.ColDiferenca.AppearanceCell.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDiferenca.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDiferenca.Caption = "Diferença"
        Me.ColDiferenca.DisplayFormat.FormatString = "{0:n3}"
        Me.ColDiferenca.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDiferenca.FieldName = "Diferença"
        Me.ColDiferenca.Name = "ColDiferenca"
        Me.ColDiferenca.OptionsColumn.AllowEdit = False
        Me.ColDiferenca.OptionsColumn.AllowFocus = False
        Me.ColDiferenca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDiferenca.OptionsColumn.ReadOnly = True
        Me.ColDiferenca.OptionsFilter.AllowFilter = False
        Me.ColDiferenca.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.ColDiferenca.Visible = True
        Me.ColDiferenca.VisibleIndex = 4
        Me.ColDiferenca.Width = 73
        '
        'ColPrecoCompra
        '
        Me.ColPrecoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPrecoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.Caption = "Preco Compra"
        Me.ColPrecoCompra.FieldName = "Preço Compra"
        Me.ColPrecoCompra.Name = "ColPrecoCompra"
        Me.ColPrecoCompra.OptionsColumn.AllowEdit = False
        Me.ColPrecoCompra.OptionsColumn.AllowFocus = False
        Me.ColPrecoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPrecoCompra.OptionsColumn.ReadOnly = True
        Me.ColPrecoCompra.OptionsFilter.AllowFilter = False
        Me.ColPrecoCompra.Width = 89
        '
        'ColFator
        '
        Me.ColFator.AppearanceCell.Options.UseTextOptions = True
        Me.ColFator.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFator.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFator.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFator.Caption = "Fator"
        Me.ColFator.FieldName = "Dividido Por"
        Me.ColFator.Name = "ColFator"
        Me.ColFator.OptionsColumn.AllowEdit = False
        Me.ColFator.OptionsColumn.AllowFocus = False
        Me.ColFator.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFator.OptionsColumn.ReadOnly = True
        Me.ColFator.OptionsFilter.AllowFilter = False
        Me.ColFator.Width = 68
        '
        'ColPorUnidadeCompra
        '
        Me.ColPorUnidadeCompra.Caption = "Por Unidade Compra"
        Me.ColPorUnidadeCompra.FieldName = "Por Unidade Compra"
        Me.ColPorUnidadeCompra.Name = "ColPorUnidadeCompra"
        '
        'ColUnidade_2
        '
        Me.ColUnidade_2.Caption = "Unidade 2"
        Me.ColUnidade_2.FieldName = "Unidade 2"
        Me.ColUnidade_2.Name = "ColUnidade_2"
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
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        Me.Calendario.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(641, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 445
        Me.Button1.Text = "Item"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(545, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 446
        Me.Button2.Text = "Remove Item"
        Me.Button2.Visible = False
        '
        'lblGrupo
        '
        Me.lblGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(16, 66)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 13)
        Me.lblGrupo.TabIndex = 192
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(416, 82)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.MostrarMensagem = True
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(72, 21)
        Me.txtUnidadeCompra.TabIndex = 9
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtFator
        '
        Me.txtFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtFator.Location = New System.Drawing.Point(504, 82)
        Me.txtFator.MaxLength = 10
        Me.txtFator.MostrarMensagem = True
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(64, 21)
        Me.txtFator.TabIndex = 10
        Me.txtFator.TabStop = False
        Me.txtFator.Text = "12"
        '
        'lblFator
        '
        Me.lblFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFator.Location = New System.Drawing.Point(504, 66)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(32, 16)
        Me.lblFator.TabIndex = 195
        Me.lblFator.Text = "Fator"
        '
        'lblUnCompra
        '
        Me.lblUnCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnCompra.Location = New System.Drawing.Point(416, 66)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 17)
        Me.lblUnCompra.TabIndex = 196
        Me.lblUnCompra.Text = "Un Compra"
        '
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFornecedor.Location = New System.Drawing.Point(16, 104)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(66, 12)
        Me.lblFornecedor.TabIndex = 187
        Me.lblFornecedor.Text = "Fornecedor"
        '
        'txtGrupo
        '
        Me.txtGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtGrupo.Location = New System.Drawing.Point(16, 82)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.MostrarMensagem = True
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtGrupo.TabIndex = 6
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtSubgrupo.Location = New System.Drawing.Point(168, 82)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.MostrarMensagem = True
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtSubgrupo.TabIndex = 7
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubgrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(168, 66)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(64, 13)
        Me.lblSubgrupo.TabIndex = 191
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(168, 24)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(72, 13)
        Me.lblNomeProduto.TabIndex = 190
        Me.lblNomeProduto.Text = "Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtNomeProduto.Location = New System.Drawing.Point(168, 42)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(232, 20)
        Me.txtNomeProduto.TabIndex = 2
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "COCA COLA LATA 300 ML"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 13)
        Me.lblCodigoProduto.TabIndex = 189
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtPrecoCompra.Location = New System.Drawing.Point(320, 82)
        Me.txtPrecoCompra.MaxLength = 10
        Me.txtPrecoCompra.MostrarMensagem = True
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.ReadOnly = True
        Me.txtPrecoCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoCompra.TabIndex = 8
        Me.txtPrecoCompra.TabStop = False
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrecoCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(320, 66)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(80, 13)
        Me.lblPrecoCompra.TabIndex = 188
        Me.lblPrecoCompra.Text = "Preço Compra"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.PRODUTO
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(136, 20)
        Me.txtCodigoProduto.TabIndex = 1
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtFornecedor
        '
        Me.txtFornecedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtFornecedor.Location = New System.Drawing.Point(16, 124)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.MostrarMensagem = True
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.ReadOnly = True
        Me.txtFornecedor.Size = New System.Drawing.Size(552, 21)
        Me.txtFornecedor.TabIndex = 12
        Me.txtFornecedor.TabStop = False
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
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.chkDataOntem)
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 38)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(999, 638)
        Me.PanelControl2.TabIndex = 0
        '
        'chkDataOntem
        '
        Me.chkDataOntem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDataOntem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkDataOntem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkDataOntem.ForeColor = System.Drawing.Color.Navy
        Me.chkDataOntem.Location = New System.Drawing.Point(11, 613)
        Me.chkDataOntem.Name = "chkDataOntem"
        Me.chkDataOntem.Size = New System.Drawing.Size(357, 20)
        Me.chkDataOntem.TabIndex = 467
        Me.chkDataOntem.Text = "Inventário com dia anterior a hoje (inventário de ontem)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkPorUNDCompra)
        Me.GroupBox1.Controls.Add(Me.gbProduto)
        Me.GroupBox1.Controls.Add(Me.gbData)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chkPorUNDCompra
        '
        Me.chkPorUNDCompra.Location = New System.Drawing.Point(309, 13)
        Me.chkPorUNDCompra.MenuManager = Me.bmrMenu
        Me.chkPorUNDCompra.Name = "chkPorUNDCompra"
        Me.chkPorUNDCompra.Properties.Caption = "Unidade de Compra"
        Me.chkPorUNDCompra.Size = New System.Drawing.Size(117, 19)
        Me.chkPorUNDCompra.TabIndex = 14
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuOperacoesSalvar, Me.btnMenuOperacoesGravar, Me.btMenuImpressos, Me.btnMenuExportar, Me.btnMenuCadastros, Me.btnMenuCadastroEstoque, Me.btnMenuCadastroComposicoes, Me.btnMenuCadastroProdutos, Me.btnMenuCadastroGrupoSubgrupo, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoesSelecionaInventarioPendente, Me.btnMenuSelecionaProdutos, Me.btnMenuOperacoesSelecionarGrupos, Me.btnMenuOperacoesSelecionarSubgrupos, Me.btnMenuOperacoesSelecionarFornecedores, Me.btnMenuOperacoesSelecionarPeriodicidade, Me.btnMenuOperacoesCancelamento, Me.btnMenuOperacoesCancelamentoLinha, Me.btnMenuOperacoesCancelamentoTotal, Me.btnMenuExportarTXT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 71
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btMenuImpressos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSalvar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionaProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionaInventarioPendente)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOperacoesSalvar
        '
        Me.btnMenuOperacoesSalvar.Caption = "Salvar (Continuar Posteriormente)"
        Me.btnMenuOperacoesSalvar.Id = 40
        Me.btnMenuOperacoesSalvar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuOperacoesSalvar.Name = "btnMenuOperacoesSalvar"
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
        Me.btnMenuSelecionaProdutos.Caption = "Selecionar Produtos"
        Me.btnMenuSelecionaProdutos.Id = 61
        Me.btnMenuSelecionaProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarGrupos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarSubgrupos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarFornecedores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSelecionarPeriodicidade)})
        Me.btnMenuSelecionaProdutos.Name = "btnMenuSelecionaProdutos"
        '
        'btnMenuOperacoesSelecionarGrupos
        '
        Me.btnMenuOperacoesSelecionarGrupos.Caption = "Por Grupo"
        Me.btnMenuOperacoesSelecionarGrupos.Id = 63
        Me.btnMenuOperacoesSelecionarGrupos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.btnMenuOperacoesSelecionarGrupos.Name = "btnMenuOperacoesSelecionarGrupos"
        '
        'btnMenuOperacoesSelecionarSubgrupos
        '
        Me.btnMenuOperacoesSelecionarSubgrupos.Caption = "Por Subgrupo"
        Me.btnMenuOperacoesSelecionarSubgrupos.Id = 64
        Me.btnMenuOperacoesSelecionarSubgrupos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnMenuOperacoesSelecionarSubgrupos.Name = "btnMenuOperacoesSelecionarSubgrupos"
        '
        'btnMenuOperacoesSelecionarFornecedores
        '
        Me.btnMenuOperacoesSelecionarFornecedores.Caption = "Por Fornecedor"
        Me.btnMenuOperacoesSelecionarFornecedores.Id = 65
        Me.btnMenuOperacoesSelecionarFornecedores.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.btnMenuOperacoesSelecionarFornecedores.Name = "btnMenuOperacoesSelecionarFornecedores"
        '
        'btnMenuOperacoesSelecionarPeriodicidade
        '
        Me.btnMenuOperacoesSelecionarPeriodicidade.Caption = "Por Periodicidade"
        Me.btnMenuOperacoesSelecionarPeriodicidade.Id = 66
        Me.btnMenuOperacoesSelecionarPeriodicidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnMenuOperacoesSelecionarPeriodicidade.Name = "btnMenuOperacoesSelecionarPeriodicidade"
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
        Me.btnMenuOperacoesCancelamentoLinha.Caption = "Produto, Grupo ou Subgrupo selecionado"
        Me.btnMenuOperacoesCancelamentoLinha.Id = 68
        Me.btnMenuOperacoesCancelamentoLinha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuOperacoesCancelamentoLinha.Name = "btnMenuOperacoesCancelamentoLinha"
        '
        'btnMenuOperacoesCancelamentoTotal
        '
        Me.btnMenuOperacoesCancelamentoTotal.Caption = "Contagem Atual"
        Me.btnMenuOperacoesCancelamentoTotal.Id = 69
        Me.btnMenuOperacoesCancelamentoTotal.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuOperacoesCancelamentoTotal.Name = "btnMenuOperacoesCancelamentoTotal"
        '
        'btnMenuOperacoesSelecionaInventarioPendente
        '
        Me.btnMenuOperacoesSelecionaInventarioPendente.Caption = "Selecionar Pendente"
        Me.btnMenuOperacoesSelecionaInventarioPendente.Id = 60
        Me.btnMenuOperacoesSelecionaInventarioPendente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuOperacoesSelecionaInventarioPendente.Name = "btnMenuOperacoesSelecionaInventarioPendente"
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
        Me.btnMenuImprimeProdutos.ImageIndex = 4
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
        Me.btnMenuExportarTXT.Id = 70
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "&Cadastros"
        Me.btnMenuCadastros.Id = 48
        Me.btnMenuCadastros.ImageIndex = 2
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroComposicoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroGrupoSubgrupo)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.btnMenuCadastroProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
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
        Me.btnMenuCadastroGrupoSubgrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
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
        'gbProduto
        '
        Me.gbProduto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbProduto.Controls.Add(Me.btnAdicionar)
        Me.gbProduto.Controls.Add(Me.txtCodigoProduto)
        Me.gbProduto.Controls.Add(Me.lblCodigoProduto)
        Me.gbProduto.Controls.Add(Me.lblNomeProduto)
        Me.gbProduto.Controls.Add(Me.txtQuantidadeAtual)
        Me.gbProduto.Controls.Add(Me.Label3)
        Me.gbProduto.Controls.Add(Me.txtQuantidadeContada)
        Me.gbProduto.Controls.Add(Me.Label2)
        Me.gbProduto.Controls.Add(Me.txtGrupo)
        Me.gbProduto.Controls.Add(Me.lblGrupo)
        Me.gbProduto.Controls.Add(Me.txtSubgrupo)
        Me.gbProduto.Controls.Add(Me.lblSubgrupo)
        Me.gbProduto.Controls.Add(Me.txtPrecoCompra)
        Me.gbProduto.Controls.Add(Me.lblPrecoCompra)
        Me.gbProduto.Controls.Add(Me.txtUnidadeVenda)
        Me.gbProduto.Controls.Add(Me.Label1)
        Me.gbProduto.Controls.Add(Me.txtFator)
        Me.gbProduto.Controls.Add(Me.lblFator)
        Me.gbProduto.Controls.Add(Me.txtUnidadeCompra)
        Me.gbProduto.Controls.Add(Me.lblUnCompra)
        Me.gbProduto.Controls.Add(Me.txtFornecedor)
        Me.gbProduto.Controls.Add(Me.lblFornecedor)
        Me.gbProduto.Controls.Add(Me.txtNomeProduto)
        Me.gbProduto.Controls.Add(Me.txtPeriodicidade)
        Me.gbProduto.Controls.Add(Me.Label8)
        Me.gbProduto.Location = New System.Drawing.Point(296, 16)
        Me.gbProduto.Name = "gbProduto"
        Me.gbProduto.Size = New System.Drawing.Size(672, 152)
        Me.gbProduto.TabIndex = 1
        Me.gbProduto.TabStop = False
        Me.gbProduto.Text = "  Produto"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnAdicionar.Appearance.Options.UseForeColor = True
        Me.btnAdicionar.Location = New System.Drawing.Point(584, 38)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(72, 23)
        Me.btnAdicionar.TabIndex = 5
        Me.btnAdicionar.Text = "Adicionar"
        '
        'txtQuantidadeAtual
        '
        Me.txtQuantidadeAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeAtual.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtQuantidadeAtual.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeAtual.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtQuantidadeAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeAtual.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtQuantidadeAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtQuantidadeAtual.Location = New System.Drawing.Point(416, 40)
        Me.txtQuantidadeAtual.MaxLength = 13
        Me.txtQuantidadeAtual.MostrarMensagem = True
        Me.txtQuantidadeAtual.Name = "txtQuantidadeAtual"
        Me.txtQuantidadeAtual.ReadOnly = True
        Me.txtQuantidadeAtual.Size = New System.Drawing.Size(72, 20)
        Me.txtQuantidadeAtual.TabIndex = 3
        Me.txtQuantidadeAtual.TabStop = False
        Me.txtQuantidadeAtual.Text = "1564"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(416, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 463
        Me.Label3.Text = "Qtde Atual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuantidadeContada
        '
        Me.txtQuantidadeContada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeContada.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeContada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtQuantidadeContada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeContada.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtQuantidadeContada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeContada.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeContada.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtQuantidadeContada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtQuantidadeContada.Location = New System.Drawing.Point(504, 40)
        Me.txtQuantidadeContada.MaxLength = 13
        Me.txtQuantidadeContada.MostrarMensagem = True
        Me.txtQuantidadeContada.Name = "txtQuantidadeContada"
        Me.txtQuantidadeContada.Size = New System.Drawing.Size(64, 20)
        Me.txtQuantidadeContada.TabIndex = 4
        Me.txtQuantidadeContada.Text = "1564"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(504, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 461
        Me.Label2.Text = "Qtde Contada"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(584, 82)
        Me.txtUnidadeVenda.MaxLength = 4
        Me.txtUnidadeVenda.MostrarMensagem = True
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.ReadOnly = True
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(72, 21)
        Me.txtUnidadeVenda.TabIndex = 11
        Me.txtUnidadeVenda.TabStop = False
        Me.txtUnidadeVenda.Text = "UN"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(584, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 459
        Me.Label1.Text = "Un Venda"
        '
        'txtPeriodicidade
        '
        Me.txtPeriodicidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPeriodicidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodicidade.BackColor = System.Drawing.Color.White
        Me.txtPeriodicidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtPeriodicidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodicidade.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtPeriodicidade.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodicidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.PRODUTO
        Me.txtPeriodicidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtPeriodicidade.Location = New System.Drawing.Point(584, 124)
        Me.txtPeriodicidade.MaxLength = 3
        Me.txtPeriodicidade.MostrarMensagem = True
        Me.txtPeriodicidade.Name = "txtPeriodicidade"
        Me.txtPeriodicidade.Size = New System.Drawing.Size(72, 21)
        Me.txtPeriodicidade.TabIndex = 13
        Me.txtPeriodicidade.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(584, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 195
        Me.Label8.Text = "Periodicidade"
        '
        'gbData
        '
        Me.gbData.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbData.Controls.Add(Me.cboEstoque)
        Me.gbData.Controls.Add(Me.cboMotivoInventario)
        Me.gbData.Controls.Add(Me.Label5)
        Me.gbData.Controls.Add(Me.Label7)
        Me.gbData.Controls.Add(Me.Label6)
        Me.gbData.Controls.Add(Me.txtResponsavel)
        Me.gbData.Controls.Add(Me.txtDataCotacao)
        Me.gbData.Controls.Add(Me.CheckEdit1)
        Me.gbData.Controls.Add(Me.txtCodigoTransferencia)
        Me.gbData.Controls.Add(Me.chkEncerrada)
        Me.gbData.Controls.Add(Me.txtCodigoInventario)
        Me.gbData.Controls.Add(Me.Label4)
        Me.gbData.Location = New System.Drawing.Point(9, 16)
        Me.gbData.Name = "gbData"
        Me.gbData.Size = New System.Drawing.Size(279, 152)
        Me.gbData.TabIndex = 0
        Me.gbData.TabStop = False
        Me.gbData.Text = " Data"
        '
        'cboEstoque
        '
        Me.cboEstoque.Location = New System.Drawing.Point(16, 123)
        Me.cboEstoque.MenuManager = Me.bmrMenu
        Me.cboEstoque.Name = "cboEstoque"
        Me.cboEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleRight, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cboEstoque.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cboEstoque.Properties.NullText = ""
        Me.cboEstoque.Size = New System.Drawing.Size(248, 20)
        Me.cboEstoque.TabIndex = 3
        '
        'cboMotivoInventario
        '
        Me.cboMotivoInventario.Location = New System.Drawing.Point(16, 83)
        Me.cboMotivoInventario.MenuManager = Me.bmrMenu
        Me.cboMotivoInventario.Name = "cboMotivoInventario"
        Me.cboMotivoInventario.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cboMotivoInventario.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboMotivoInventario.Properties.Appearance.Options.UseFont = True
        Me.cboMotivoInventario.Properties.Appearance.Options.UseForeColor = True
        Me.cboMotivoInventario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleRight, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.cboMotivoInventario.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cboMotivoInventario.Properties.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cboMotivoInventario.Size = New System.Drawing.Size(248, 20)
        Me.cboMotivoInventario.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 456
        Me.Label5.Text = "Motivo"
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
        'txtResponsavel
        '
        Me.txtResponsavel.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtResponsavel.BackColor = System.Drawing.Color.White
        Me.txtResponsavel.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtResponsavel.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavel.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtResponsavel.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtResponsavel.Location = New System.Drawing.Point(120, 40)
        Me.txtResponsavel.MaxLength = 10
        Me.txtResponsavel.MostrarMensagem = True
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.ReadOnly = True
        Me.txtResponsavel.Size = New System.Drawing.Size(144, 21)
        Me.txtResponsavel.TabIndex = 1
        Me.txtResponsavel.TabStop = False
        Me.txtResponsavel.Text = "JOAO PEREIRA"
        '
        'txtDataCotacao
        '
        Me.txtDataCotacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCotacao.BackColor = System.Drawing.Color.White
        Me.txtDataCotacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtDataCotacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCotacao.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtDataCotacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCotacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
        Me.txtDataCotacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtDataCotacao.Location = New System.Drawing.Point(16, 40)
        Me.txtDataCotacao.MaxLength = 10
        Me.txtDataCotacao.MostrarMensagem = True
        Me.txtDataCotacao.Name = "txtDataCotacao"
        Me.txtDataCotacao.ReadOnly = True
        Me.txtDataCotacao.Size = New System.Drawing.Size(88, 21)
        Me.txtDataCotacao.TabIndex = 0
        Me.txtDataCotacao.TabStop = False
        Me.txtDataCotacao.Text = "12/12/2005"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(64, 40)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CheckEdit1.Properties.Caption = ""
        Me.CheckEdit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.CheckEdit1.Size = New System.Drawing.Size(24, 22)
        Me.CheckEdit1.TabIndex = 15
        Me.CheckEdit1.Visible = False
        '
        'txtCodigoTransferencia
        '
        Me.txtCodigoTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoTransferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SOMENTE_LEITURA
        Me.txtCodigoTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtCodigoTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtCodigoTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FONTE_1
        Me.txtCodigoTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoTransferencia.MaxLength = 10
        Me.txtCodigoTransferencia.MostrarMensagem = True
        Me.txtCodigoTransferencia.Name = "txtCodigoTransferencia"
        Me.txtCodigoTransferencia.ReadOnly = True
        Me.txtCodigoTransferencia.Size = New System.Drawing.Size(40, 21)
        Me.txtCodigoTransferencia.TabIndex = 14
        Me.txtCodigoTransferencia.TabStop = False
        Me.txtCodigoTransferencia.Text = "Nº Transf"
        Me.txtCodigoTransferencia.Visible = False
        '
        'chkEncerrada
        '
        Me.chkEncerrada.ForeColor = System.Drawing.Color.Navy
        Me.chkEncerrada.Location = New System.Drawing.Point(152, 80)
        Me.chkEncerrada.Name = "chkEncerrada"
        Me.chkEncerrada.Size = New System.Drawing.Size(80, 20)
        Me.chkEncerrada.TabIndex = 466
        Me.chkEncerrada.Text = "Encerrado"
        Me.chkEncerrada.Visible = False
        '
        'txtCodigoInventario
        '
        Me.txtCodigoInventario.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoInventario.Location = New System.Drawing.Point(96, 80)
        Me.txtCodigoInventario.Name = "txtCodigoInventario"
        Me.txtCodigoInventario.Size = New System.Drawing.Size(40, 16)
        Me.txtCodigoInventario.TabIndex = 467
        Me.txtCodigoInventario.Text = "Codigo"
        Me.txtCodigoInventario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigoInventario.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Estoque"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(281, 325)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(496, 51)
        Me.lblAguarde.TabIndex = 496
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
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 683)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblBarraRodape.TabIndex = 502
        '
        'FRM_Inventario
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Inventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventário"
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
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkPorUNDCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbProduto.ResumeLayout(False)
        Me.gbProduto.PerformLayout()
        Me.gbData.ResumeLayout(False)
        Me.gbData.PerformLayout()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMotivoInventario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
