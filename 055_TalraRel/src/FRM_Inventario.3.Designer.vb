Partial Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Inventario))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColInventarioQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeAtual = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.ColPrecoUnitario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDiferenca = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPrecoCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFator = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPorUnidadeCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade_2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.EditaCalculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImpressos = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimeProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoesSalvar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarGrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarSubgrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarFornecedores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarPeriodicidade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoLinha = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoTotal = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionaInventarioPendente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Botao_Adicionar = New Stimulsoft.Controls.StiButton
        Me.cbMotivoInventario = New Stimulsoft.Controls.StiComboBox
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.txtUnidadeCompra = New Controles.TextoNumerico
        Me.txtFator = New Controles.TextoNumerico
        Me.lblFator = New System.Windows.Forms.Label
        Me.lblUnCompra = New System.Windows.Forms.Label
        Me.lblFornecedor = New System.Windows.Forms.Label
        Me.txtGrupo = New Controles.TextoNumerico
        Me.txtSubgrupo = New Controles.TextoNumerico
        Me.lblSubgrupo = New System.Windows.Forms.Label
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtPrecoCompra = New Controles.TextoNumerico
        Me.lblPrecoCompra = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.txtFornecedor = New Controles.TextoNumerico
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.chkDataOntem = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.gbProduto = New System.Windows.Forms.GroupBox
        Me.chkPorUNDCompra = New Stimulsoft.Controls.StiCheckBox
        Me.txtQuantidadeAtual = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtQuantidadeContada = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUnidadeVenda = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPeriodicidade = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.gbData = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtResponsavel = New Controles.TextoNumerico
        Me.txtDataCotacao = New Controles.TextoNumerico
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.txtCodigoTransferencia = New Controles.TextoNumerico
        Me.chkEncerrada = New System.Windows.Forms.CheckBox
        Me.txtCodigoInventario = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbEstoque = New Stimulsoft.Controls.StiComboBox
        Me.PwBtCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroComposicoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroGrupoSubgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbProduto.SuspendLayout()
        Me.gbData.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 683)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;-2;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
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
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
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
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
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
        Me.ColProduto.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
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
        Me.ColQuantidade.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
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
        Me.ColValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.ColDiferenca.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(400, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(552, 32)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asClickStandard
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(952, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asClickStandard
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 32)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuImpressos
        '
        Me.PbMenuImpressos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PbMenuImpressos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuImpressos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuImpressos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PbMenuImpressos.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradient = True
        Me.PbMenuImpressos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DownGradient = True
        Me.PbMenuImpressos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuImpressos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuImpressos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PbMenuImpressos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PbMenuImpressos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuImpressos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.Gradient = True
        Me.PbMenuImpressos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.Image = CType(resources.GetObject("PbMenuImpressos.Image"), System.Drawing.Image)
        Me.PbMenuImpressos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PbMenuImpressos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PbMenuImpressos.ImageMargins = "5;3;5;5"
        Me.PbMenuImpressos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.Location = New System.Drawing.Point(104, 0)
        Me.PbMenuImpressos.Menu = True
        Me.PbMenuImpressos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuSplitButtonWithTriangle
        Me.PbMenuImpressos.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimeProdutos})
        Me.PbMenuImpressos.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuImpressos.MenuSidebar = True
        Me.PbMenuImpressos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuImpressos.MouseInGradient = True
        Me.PbMenuImpressos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuImpressos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuImpressos.Name = "PbMenuImpressos"
        Me.PbMenuImpressos.ShowDefaultBorder = False
        Me.PbMenuImpressos.Size = New System.Drawing.Size(96, 32)
        Me.PbMenuImpressos.TabIndex = 440
        Me.PbMenuImpressos.TabStop = False
        Me.PbMenuImpressos.Text = "&Imprimir"
        Me.PbMenuImpressos.TextMargins = "16;0;0;0"
        Me.PbMenuImpressos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuImprimeProdutos
        '
        Me.PbMenuImprimeProdutos.Index = 0
        Me.PbMenuImprimeProdutos.Text = "Produtos"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuExportar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PbMenuExportar.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DisabledGradient = True
        Me.PbMenuExportar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuExportar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DownGradient = True
        Me.PbMenuExportar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuExportar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuExportar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PbMenuExportar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PbMenuExportar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PbMenuExportar.ImageMargins = "5;5;5;5"
        Me.PbMenuExportar.Location = New System.Drawing.Point(200, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuSplitButtonWithTriangle
        Me.PbMenuExportar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuExportar.MenuSidebar = True
        Me.PbMenuExportar.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuExportar.MouseInGradient = True
        Me.PbMenuExportar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuExportar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuExportar.Name = "PbMenuExportar"
        Me.PbMenuExportar.ShowDefaultBorder = False
        Me.PbMenuExportar.Size = New System.Drawing.Size(96, 32)
        Me.PbMenuExportar.TabIndex = 444
        Me.PbMenuExportar.TabStop = False
        Me.PbMenuExportar.Text = "&Exportar"
        Me.PbMenuExportar.TextMargins = "16;0;0;0"
        Me.PbMenuExportar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.Text = "Html"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.Text = "Texto"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(640, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 445
        Me.Button1.Text = "Item"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(544, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 446
        Me.Button2.Text = "Remove Item"
        Me.Button2.Visible = False
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuSplitButtonWithTriangle
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSalvar, Me.PbMenuOperacoesGravar, Me.PbMenuSelecionaProdutos, Me.PbMenuOperacoesCancelamento, Me.PbMenuOperacoesSelecionaInventarioPendente})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(104, 32)
        Me.PbMenuOperacoes.TabIndex = 447
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuOperacoesSalvar
        '
        Me.PbMenuOperacoesSalvar.Index = 0
        Me.PbMenuOperacoesSalvar.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuOperacoesSalvar.Text = "Salvar (Continuar Posteriormente)"
        '
        'PbMenuOperacoesGravar
        '
        Me.PbMenuOperacoesGravar.Index = 1
        Me.PbMenuOperacoesGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuOperacoesGravar.Text = "Gravar"
        '
        'PbMenuSelecionaProdutos
        '
        Me.PbMenuSelecionaProdutos.Index = 2
        Me.PbMenuSelecionaProdutos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSelecionarProduto, Me.PbMenuOperacoesSelecionarGrupos, Me.PbMenuOperacoesSelecionarSubgrupos, Me.PbMenuOperacoesSelecionarFornecedores, Me.PbMenuOperacoesSelecionarPeriodicidade})
        Me.PbMenuSelecionaProdutos.Text = "Selecionar Produtos"
        '
        'PbMenuOperacoesSelecionarProduto
        '
        Me.PbMenuOperacoesSelecionarProduto.Index = 0
        Me.PbMenuOperacoesSelecionarProduto.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.PbMenuOperacoesSelecionarProduto.Text = "por Nome e Código"
        '
        'PbMenuOperacoesSelecionarGrupos
        '
        Me.PbMenuOperacoesSelecionarGrupos.Index = 1
        Me.PbMenuOperacoesSelecionarGrupos.Shortcut = System.Windows.Forms.Shortcut.CtrlU
        Me.PbMenuOperacoesSelecionarGrupos.Text = "por Grupo"
        '
        'PbMenuOperacoesSelecionarSubgrupos
        '
        Me.PbMenuOperacoesSelecionarSubgrupos.Index = 2
        Me.PbMenuOperacoesSelecionarSubgrupos.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.PbMenuOperacoesSelecionarSubgrupos.Text = "por Subgrupo"
        '
        'PbMenuOperacoesSelecionarFornecedores
        '
        Me.PbMenuOperacoesSelecionarFornecedores.Index = 3
        Me.PbMenuOperacoesSelecionarFornecedores.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.PbMenuOperacoesSelecionarFornecedores.Text = "por Fornecedor"
        '
        'PbMenuOperacoesSelecionarPeriodicidade
        '
        Me.PbMenuOperacoesSelecionarPeriodicidade.Index = 4
        Me.PbMenuOperacoesSelecionarPeriodicidade.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.PbMenuOperacoesSelecionarPeriodicidade.Text = "por Periodicidade"
        '
        'PbMenuOperacoesCancelamento
        '
        Me.PbMenuOperacoesCancelamento.Index = 3
        Me.PbMenuOperacoesCancelamento.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesCancelamentoLinha, Me.PbMenuOperacoesCancelamentoTotal})
        Me.PbMenuOperacoesCancelamento.Text = "Cancelar"
        '
        'PbMenuOperacoesCancelamentoLinha
        '
        Me.PbMenuOperacoesCancelamentoLinha.Index = 0
        Me.PbMenuOperacoesCancelamentoLinha.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuOperacoesCancelamentoLinha.Text = "Produto, Grupo ou Subgrupo Selecionado"
        '
        'PbMenuOperacoesCancelamentoTotal
        '
        Me.PbMenuOperacoesCancelamentoTotal.Index = 1
        Me.PbMenuOperacoesCancelamentoTotal.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuOperacoesCancelamentoTotal.Text = "Contagem Atual"
        '
        'PbMenuOperacoesSelecionaInventarioPendente
        '
        Me.PbMenuOperacoesSelecionaInventarioPendente.Index = 4
        Me.PbMenuOperacoesSelecionaInventarioPendente.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuOperacoesSelecionaInventarioPendente.Text = "Selecionar Pendente"
        '
        'Botao_Adicionar
        '
        Me.Botao_Adicionar.BackColor = System.Drawing.Color.Transparent
        Me.Botao_Adicionar.Image = Nothing
        Me.Botao_Adicionar.Location = New System.Drawing.Point(584, 38)
        Me.Botao_Adicionar.Name = "Botao_Adicionar"
        Me.Botao_Adicionar.Size = New System.Drawing.Size(72, 23)
        Me.Botao_Adicionar.TabIndex = 5
        Me.Botao_Adicionar.Text = "Adicionar"
        '
        'cbMotivoInventario
        '
        Me.cbMotivoInventario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMotivoInventario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbMotivoInventario.ForeColor = System.Drawing.Color.Navy
        Me.cbMotivoInventario.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbMotivoInventario.Location = New System.Drawing.Point(16, 80)
        Me.cbMotivoInventario.Name = "cbMotivoInventario"
        Me.cbMotivoInventario.Size = New System.Drawing.Size(248, 20)
        Me.cbMotivoInventario.TabIndex = 2
        '
        'lblGrupo
        '
        Me.lblGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(16, 64)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 192
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(416, 80)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeCompra.TabIndex = 9
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtFator
        '
        Me.txtFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.DECIMAL
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtFator.Location = New System.Drawing.Point(504, 80)
        Me.txtFator.MaxLength = 10
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(64, 20)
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
        Me.lblFator.Location = New System.Drawing.Point(504, 64)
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
        Me.lblUnCompra.Location = New System.Drawing.Point(416, 64)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 16)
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
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtGrupo.Location = New System.Drawing.Point(16, 80)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtGrupo.TabIndex = 6
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = ""
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtSubgrupo.Location = New System.Drawing.Point(168, 80)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtSubgrupo.TabIndex = 7
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = ""
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubgrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(168, 64)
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
        Me.lblNomeProduto.Location = New System.Drawing.Point(168, 24)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(72, 12)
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
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtNomeProduto.Location = New System.Drawing.Point(168, 40)
        Me.txtNomeProduto.MaxLength = 100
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
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 12)
        Me.lblCodigoProduto.TabIndex = 189
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.DECIMAL
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtPrecoCompra.Location = New System.Drawing.Point(320, 80)
        Me.txtPrecoCompra.MaxLength = 10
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
        Me.lblPrecoCompra.Location = New System.Drawing.Point(320, 64)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(80, 12)
        Me.lblPrecoCompra.TabIndex = 188
        Me.lblPrecoCompra.Text = "Preço Compra"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.COD_BARRA
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoProduto.MaxLength = 13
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
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtFornecedor.Location = New System.Drawing.Point(16, 122)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.ReadOnly = True
        Me.txtFornecedor.Size = New System.Drawing.Size(552, 20)
        Me.txtFornecedor.TabIndex = 12
        Me.txtFornecedor.TabStop = False
        Me.txtFornecedor.Text = ""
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
        Me.PanelControl2.Controls.Add(Me.chkDataOntem)
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 38)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(999, 638)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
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
        Me.GroupBox1.Controls.Add(Me.gbProduto)
        Me.GroupBox1.Controls.Add(Me.gbData)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'gbProduto
        '
        Me.gbProduto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbProduto.Controls.Add(Me.chkPorUNDCompra)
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
        Me.gbProduto.Controls.Add(Me.Botao_Adicionar)
        Me.gbProduto.Controls.Add(Me.txtFornecedor)
        Me.gbProduto.Controls.Add(Me.lblFornecedor)
        Me.gbProduto.Controls.Add(Me.txtNomeProduto)
        Me.gbProduto.Controls.Add(Me.txtPeriodicidade)
        Me.gbProduto.Controls.Add(Me.Label8)
        Me.gbProduto.Location = New System.Drawing.Point(296, 14)
        Me.gbProduto.Name = "gbProduto"
        Me.gbProduto.Size = New System.Drawing.Size(672, 152)
        Me.gbProduto.TabIndex = 1
        Me.gbProduto.TabStop = False
        Me.gbProduto.Text = "  Produto"
        '
        'chkPorUNDCompra
        '
        Me.chkPorUNDCompra.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorUNDCompra.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkPorUNDCompra.Image = Nothing
        Me.chkPorUNDCompra.Location = New System.Drawing.Point(16, 0)
        Me.chkPorUNDCompra.Name = "chkPorUNDCompra"
        Me.chkPorUNDCompra.Size = New System.Drawing.Size(117, 16)
        Me.chkPorUNDCompra.TabIndex = 0
        Me.chkPorUNDCompra.Text = "Unidade de Compra"
        '
        'txtQuantidadeAtual
        '
        Me.txtQuantidadeAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeAtual.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeAtual.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeAtual.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtQuantidadeAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeAtual.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.DECIMAL
        Me.txtQuantidadeAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtQuantidadeAtual.Location = New System.Drawing.Point(416, 40)
        Me.txtQuantidadeAtual.MaxLength = 13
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
        Me.Label3.Size = New System.Drawing.Size(72, 12)
        Me.Label3.TabIndex = 463
        Me.Label3.Text = "Qtde Atual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuantidadeContada
        '
        Me.txtQuantidadeContada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeContada.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeContada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeContada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeContada.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtQuantidadeContada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeContada.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeContada.Formatacao = Controles.TextoNumerico.TipoFormatacao.DECIMAL
        Me.txtQuantidadeContada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtQuantidadeContada.Location = New System.Drawing.Point(504, 40)
        Me.txtQuantidadeContada.MaxLength = 13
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
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 461
        Me.Label2.Text = "Qtde Contada"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(584, 80)
        Me.txtUnidadeVenda.MaxLength = 4
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.ReadOnly = True
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(72, 20)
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
        Me.Label1.Location = New System.Drawing.Point(584, 64)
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
        Me.txtPeriodicidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPeriodicidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodicidade.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtPeriodicidade.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodicidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.COD_BARRA
        Me.txtPeriodicidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtPeriodicidade.Location = New System.Drawing.Point(584, 122)
        Me.txtPeriodicidade.MaxLength = 3
        Me.txtPeriodicidade.Name = "txtPeriodicidade"
        Me.txtPeriodicidade.Size = New System.Drawing.Size(72, 20)
        Me.txtPeriodicidade.TabIndex = 10
        Me.txtPeriodicidade.TabStop = False
        Me.txtPeriodicidade.Text = ""
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(584, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 195
        Me.Label8.Text = "Periodicidade"
        '
        'gbData
        '
        Me.gbData.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbData.Controls.Add(Me.cbMotivoInventario)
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
        Me.gbData.Controls.Add(Me.cbEstoque)
        Me.gbData.Location = New System.Drawing.Point(9, 14)
        Me.gbData.Name = "gbData"
        Me.gbData.Size = New System.Drawing.Size(279, 152)
        Me.gbData.TabIndex = 0
        Me.gbData.TabStop = False
        Me.gbData.Text = " Data"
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
        Me.txtResponsavel.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtResponsavel.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavel.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtResponsavel.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtResponsavel.Location = New System.Drawing.Point(120, 40)
        Me.txtResponsavel.MaxLength = 10
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.ReadOnly = True
        Me.txtResponsavel.Size = New System.Drawing.Size(144, 20)
        Me.txtResponsavel.TabIndex = 1
        Me.txtResponsavel.TabStop = False
        Me.txtResponsavel.Text = "FULANO DE TAL"
        '
        'txtDataCotacao
        '
        Me.txtDataCotacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCotacao.BackColor = System.Drawing.Color.White
        Me.txtDataCotacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataCotacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCotacao.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtDataCotacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCotacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.GERAL
        Me.txtDataCotacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtDataCotacao.Location = New System.Drawing.Point(16, 40)
        Me.txtDataCotacao.MaxLength = 10
        Me.txtDataCotacao.Name = "txtDataCotacao"
        Me.txtDataCotacao.ReadOnly = True
        Me.txtDataCotacao.Size = New System.Drawing.Size(88, 20)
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
        Me.txtCodigoTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteLeitura
        Me.txtCodigoTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.DECIMAL
        Me.txtCodigoTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Quantidade
        Me.txtCodigoTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoTransferencia.MaxLength = 10
        Me.txtCodigoTransferencia.Name = "txtCodigoTransferencia"
        Me.txtCodigoTransferencia.ReadOnly = True
        Me.txtCodigoTransferencia.Size = New System.Drawing.Size(40, 20)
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
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 12)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Estoque"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEstoque
        '
        Me.cbEstoque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstoque.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstoque.ForeColor = System.Drawing.Color.Navy
        Me.cbEstoque.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbEstoque.Location = New System.Drawing.Point(16, 120)
        Me.cbEstoque.Name = "cbEstoque"
        Me.cbEstoque.Size = New System.Drawing.Size(248, 20)
        Me.cbEstoque.TabIndex = 3
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asPowerTouchMech
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asBorderNone
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asgsDarkVariant
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFlat
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectSingleInset
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asiImageEffectDoubleInsetAndSingleOutset
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.Location = New System.Drawing.Point(296, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuSplitButtonWithTriangle
        Me.PwBtCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroLojas, Me.PbMenuCadastroEstoque, Me.PbMenuCadastroProdutos, Me.PbMenuCadastroComposicoes, Me.PbMenuCadastroGrupoSubgrupo})
        Me.PwBtCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtCadastros.MenuSidebar = True
        Me.PwBtCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtCadastros.MouseInGradient = True
        Me.PwBtCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtCadastros.Name = "PwBtCadastros"
        Me.PwBtCadastros.ShowDefaultBorder = False
        Me.PwBtCadastros.Size = New System.Drawing.Size(104, 32)
        Me.PwBtCadastros.TabIndex = 449
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPWindows
        '
        'PbMenuCadastroLojas
        '
        Me.PbMenuCadastroLojas.Index = 0
        Me.PbMenuCadastroLojas.Text = "Lojas"
        '
        'PbMenuCadastroEstoque
        '
        Me.PbMenuCadastroEstoque.Index = 1
        Me.PbMenuCadastroEstoque.Text = "Estoque Auxiliar"
        '
        'PbMenuCadastroProdutos
        '
        Me.PbMenuCadastroProdutos.Index = 2
        Me.PbMenuCadastroProdutos.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuCadastroProdutos.Text = "Produtos"
        '
        'PbMenuCadastroComposicoes
        '
        Me.PbMenuCadastroComposicoes.Index = 3
        Me.PbMenuCadastroComposicoes.Text = "Composições de Produtos"
        '
        'PbMenuCadastroGrupoSubgrupo
        '
        Me.PbMenuCadastroGrupoSubgrupo.Index = 4
        Me.PbMenuCadastroGrupoSubgrupo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.PbMenuCadastroGrupoSubgrupo.Text = "Grupos e Subgrupos"
        '
        'FRM_Inventario
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuExportar)
        Me.Controls.Add(Me.PbMenuImpressos)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Inventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventário"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbProduto.ResumeLayout(False)
        Me.gbData.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
