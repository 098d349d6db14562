Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cotacao_Preco))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPreço = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPagamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColEntrega = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.ColFornecedor1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.ColFornecedor2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImpressos = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimeProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.BtAtualizaLista = New Stimulsoft.Controls.StiButton
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton
        Me.chkFornecedor4 = New DevExpress.XtraEditors.CheckEdit
        Me.chkFornecedor3 = New DevExpress.XtraEditors.CheckEdit
        Me.chkFornecedor2 = New DevExpress.XtraEditors.CheckEdit
        Me.chkFornecedor1 = New DevExpress.XtraEditors.CheckEdit
        Me.cbFornecedor4 = New Stimulsoft.Controls.StiComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbFornecedor3 = New Stimulsoft.Controls.StiComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbFornecedor2 = New Stimulsoft.Controls.StiComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbFornecedor1 = New Stimulsoft.Controls.StiComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiButton1 = New Stimulsoft.Controls.StiButton
        Me.StiButton2 = New Stimulsoft.Controls.StiButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoesGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesPesquisar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarGrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarSubgrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarFornecedores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoLinha = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoTotal = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesDadosProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesEncomendar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMarcarTodasLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesEnviarCotacaoSite = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbTipoListagem = New Stimulsoft.Controls.StiComboBox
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
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDataCotacao = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtResponsavel = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.chkEncerrada = New Stimulsoft.Controls.StiCheckBox
        Me.txtCodigoCotacao = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.Botao_Adicionar = New DevExpress.XtraEditors.SimpleButton
        Me.GBoxLojas = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.PwBtCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroComposicoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroGrupoSubgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFornecedor4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFornecedor3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFornecedor2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFornecedor1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxLojas.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 744)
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
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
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
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(680, 384)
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
        Me.GridControl1.EmbeddedNavigator.Name = ""
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(8, 208)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.RepositoryItemCalcEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(984, 456)
        Me.GridControl1.TabIndex = 3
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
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
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColQuantidade, Me.ColPreço, Me.ColFornecedor, Me.ColValor, Me.ColPagamento, Me.ColEntrega, Me.ColFornecedor1, Me.ColFornecedor2, Me.ColFornecedor3, Me.ColFornecedor4, Me.ColUnidade})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPreço, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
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
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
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
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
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
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 60
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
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
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 187
        '
        'ColQuantidade
        '
        Me.ColQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ColQuantidade.Caption = "Qtde em estoque de todas as lojas"
        Me.ColQuantidade.DisplayFormat.FormatString = "###,###,##0.00"
        Me.ColQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidade.FieldName = "Quantidade"
        Me.ColQuantidade.Name = "ColQuantidade"
        Me.ColQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidade.OptionsColumn.ReadOnly = True
        Me.ColQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColQuantidade.OptionsFilter.AllowFilter = False
        Me.ColQuantidade.Width = 55
        '
        'ColPreço
        '
        Me.ColPreço.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColPreço.AppearanceCell.Options.UseFont = True
        Me.ColPreço.AppearanceCell.Options.UseTextOptions = True
        Me.ColPreço.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPreço.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.Caption = "Últ. Preço"
        Me.ColPreço.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPreço.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPreço.FieldName = "Preço Compra"
        Me.ColPreço.Name = "ColPreço"
        Me.ColPreço.OptionsColumn.AllowEdit = False
        Me.ColPreço.OptionsColumn.AllowFocus = False
        Me.ColPreço.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPreço.OptionsColumn.ReadOnly = True
        Me.ColPreço.Visible = True
        Me.ColPreço.VisibleIndex = 3
        Me.ColPreço.Width = 72
        '
        'ColFornecedor
        '
        Me.ColFornecedor.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColFornecedor.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.Caption = "Vencedor"
        Me.ColFornecedor.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.Visible = True
        Me.ColFornecedor.VisibleIndex = 5
        Me.ColFornecedor.Width = 85
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.HotTrackItems = False
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "n2"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 4
        Me.ColValor.Width = 69
        '
        'ColPagamento
        '
        Me.ColPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColPagamento.AppearanceCell.Options.UseFont = True
        Me.ColPagamento.Caption = "Cond. Pgto"
        Me.ColPagamento.ColumnEdit = Me.EditaTexto
        Me.ColPagamento.DisplayFormat.FormatString = "d"
        Me.ColPagamento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColPagamento.FieldName = "Pagamento"
        Me.ColPagamento.Name = "ColPagamento"
        Me.ColPagamento.Visible = True
        Me.ColPagamento.VisibleIndex = 6
        Me.ColPagamento.Width = 82
        '
        'EditaTexto
        '
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        '
        'ColEntrega
        '
        Me.ColEntrega.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColEntrega.AppearanceCell.Options.UseFont = True
        Me.ColEntrega.Caption = "Prazo Entr."
        Me.ColEntrega.ColumnEdit = Me.Calendario
        Me.ColEntrega.FieldName = "Entrega"
        Me.ColEntrega.Name = "ColEntrega"
        Me.ColEntrega.Visible = True
        Me.ColEntrega.VisibleIndex = 7
        Me.ColEntrega.Width = 74
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        '
        'ColFornecedor1
        '
        Me.ColFornecedor1.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColFornecedor1.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor1.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor1.Caption = "Forn 1"
        Me.ColFornecedor1.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColFornecedor1.DisplayFormat.FormatString = "n2"
        Me.ColFornecedor1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColFornecedor1.FieldName = "Fornecedor1"
        Me.ColFornecedor1.Name = "ColFornecedor1"
        Me.ColFornecedor1.OptionsColumn.AllowIncrementalSearch = False
        Me.ColFornecedor1.Visible = True
        Me.ColFornecedor1.VisibleIndex = 8
        Me.ColFornecedor1.Width = 60
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'ColFornecedor2
        '
        Me.ColFornecedor2.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColFornecedor2.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor2.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor2.Caption = "Forn 2"
        Me.ColFornecedor2.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColFornecedor2.DisplayFormat.FormatString = "n2"
        Me.ColFornecedor2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColFornecedor2.FieldName = "Fornecedor2"
        Me.ColFornecedor2.Name = "ColFornecedor2"
        Me.ColFornecedor2.OptionsColumn.AllowIncrementalSearch = False
        Me.ColFornecedor2.Visible = True
        Me.ColFornecedor2.VisibleIndex = 9
        Me.ColFornecedor2.Width = 60
        '
        'ColFornecedor3
        '
        Me.ColFornecedor3.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColFornecedor3.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor3.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor3.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor3.Caption = "Forn 3"
        Me.ColFornecedor3.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColFornecedor3.DisplayFormat.FormatString = "n2"
        Me.ColFornecedor3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColFornecedor3.FieldName = "Fornecedor3"
        Me.ColFornecedor3.Name = "ColFornecedor3"
        Me.ColFornecedor3.OptionsColumn.AllowIncrementalSearch = False
        Me.ColFornecedor3.Visible = True
        Me.ColFornecedor3.VisibleIndex = 10
        Me.ColFornecedor3.Width = 60
        '
        'ColFornecedor4
        '
        Me.ColFornecedor4.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColFornecedor4.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor4.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor4.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColFornecedor4.Caption = "Forn 4"
        Me.ColFornecedor4.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColFornecedor4.DisplayFormat.FormatString = "n2"
        Me.ColFornecedor4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColFornecedor4.FieldName = "Fornecedor4"
        Me.ColFornecedor4.Name = "ColFornecedor4"
        Me.ColFornecedor4.OptionsColumn.AllowIncrementalSearch = False
        Me.ColFornecedor4.Visible = True
        Me.ColFornecedor4.VisibleIndex = 11
        Me.ColFornecedor4.Width = 60
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade Compra"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 2
        Me.ColUnidade.Width = 35
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 719)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F3 - Imprime  |  F7 - Pesquisa Cotação  |  F8 - Cancela Cotação  |  F11 - Encom" & _
            "endar  "
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-1;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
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
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundAuto
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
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
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundAuto
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 32)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuImpressos
        '
        Me.PbMenuImpressos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PbMenuImpressos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuImpressos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuImpressos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuImpressos.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradient = True
        Me.PbMenuImpressos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DownGradient = True
        Me.PbMenuImpressos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuImpressos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuImpressos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PbMenuImpressos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuImpressos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuImpressos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.Gradient = True
        Me.PbMenuImpressos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.Image = CType(resources.GetObject("PbMenuImpressos.Image"), System.Drawing.Image)
        Me.PbMenuImpressos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PbMenuImpressos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PbMenuImpressos.ImageMargins = "5;3;5;5"
        Me.PbMenuImpressos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.Location = New System.Drawing.Point(104, 0)
        Me.PbMenuImpressos.Menu = True
        Me.PbMenuImpressos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonSecondary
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
        Me.PbMenuImpressos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuImprimeProdutos
        '
        Me.PbMenuImprimeProdutos.Index = 0
        Me.PbMenuImprimeProdutos.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimeProdutos.SidebarImage = CType(resources.GetObject("PbMenuImprimeProdutos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuImprimeProdutos.Text = "Imprime &Produtos"
        '
        'BtAtualizaLista
        '
        Me.BtAtualizaLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtAtualizaLista.BackColor = System.Drawing.Color.Transparent
        Me.BtAtualizaLista.Image = Nothing
        Me.BtAtualizaLista.Location = New System.Drawing.Point(632, 5)
        Me.BtAtualizaLista.Name = "BtAtualizaLista"
        Me.BtAtualizaLista.Size = New System.Drawing.Size(88, 22)
        Me.BtAtualizaLista.TabIndex = 2
        Me.BtAtualizaLista.Text = "Atualizar Lista"
        Me.BtAtualizaLista.Visible = False
        '
        'btMarcarTodos
        '
        Me.btMarcarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Image = Nothing
        Me.btMarcarTodos.Location = New System.Drawing.Point(544, 5)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(87, 22)
        Me.btMarcarTodos.TabIndex = 0
        Me.btMarcarTodos.Text = "Marcar Todas"
        Me.btMarcarTodos.Visible = False
        '
        'chkFornecedor4
        '
        Me.chkFornecedor4.Location = New System.Drawing.Point(32, 152)
        Me.chkFornecedor4.Name = "chkFornecedor4"
        Me.chkFornecedor4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold)
        Me.chkFornecedor4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor4.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedor4.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedor4.Properties.Caption = ""
        Me.chkFornecedor4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkFornecedor4.Size = New System.Drawing.Size(16, 22)
        Me.chkFornecedor4.TabIndex = 6
        '
        'chkFornecedor3
        '
        Me.chkFornecedor3.Location = New System.Drawing.Point(32, 112)
        Me.chkFornecedor3.Name = "chkFornecedor3"
        Me.chkFornecedor3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkFornecedor3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor3.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedor3.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedor3.Properties.Caption = ""
        Me.chkFornecedor3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkFornecedor3.Size = New System.Drawing.Size(20, 22)
        Me.chkFornecedor3.TabIndex = 4
        '
        'chkFornecedor2
        '
        Me.chkFornecedor2.Location = New System.Drawing.Point(32, 72)
        Me.chkFornecedor2.Name = "chkFornecedor2"
        Me.chkFornecedor2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkFornecedor2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor2.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedor2.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedor2.Properties.Caption = ""
        Me.chkFornecedor2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkFornecedor2.Size = New System.Drawing.Size(20, 22)
        Me.chkFornecedor2.TabIndex = 2
        '
        'chkFornecedor1
        '
        Me.chkFornecedor1.Location = New System.Drawing.Point(32, 32)
        Me.chkFornecedor1.Name = "chkFornecedor1"
        Me.chkFornecedor1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkFornecedor1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor1.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedor1.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedor1.Properties.Caption = ""
        Me.chkFornecedor1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkFornecedor1.Size = New System.Drawing.Size(20, 22)
        Me.chkFornecedor1.TabIndex = 0
        '
        'cbFornecedor4
        '
        Me.cbFornecedor4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFornecedor4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFornecedor4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFornecedor4.ForeColor = System.Drawing.Color.Navy
        Me.cbFornecedor4.Items.AddRange(New Object() {"TESTE4"})
        Me.cbFornecedor4.Location = New System.Drawing.Point(56, 155)
        Me.cbFornecedor4.Name = "cbFornecedor4"
        Me.cbFornecedor4.Size = New System.Drawing.Size(184, 22)
        Me.cbFornecedor4.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 22)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "4)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbFornecedor3
        '
        Me.cbFornecedor3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFornecedor3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFornecedor3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFornecedor3.ForeColor = System.Drawing.Color.Navy
        Me.cbFornecedor3.Items.AddRange(New Object() {"TESTE3"})
        Me.cbFornecedor3.Location = New System.Drawing.Point(56, 115)
        Me.cbFornecedor3.Name = "cbFornecedor3"
        Me.cbFornecedor3.Size = New System.Drawing.Size(184, 22)
        Me.cbFornecedor3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 22)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "3)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbFornecedor2
        '
        Me.cbFornecedor2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFornecedor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFornecedor2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFornecedor2.ForeColor = System.Drawing.Color.Navy
        Me.cbFornecedor2.Items.AddRange(New Object() {"TESTE2"})
        Me.cbFornecedor2.Location = New System.Drawing.Point(56, 75)
        Me.cbFornecedor2.Name = "cbFornecedor2"
        Me.cbFornecedor2.Size = New System.Drawing.Size(184, 22)
        Me.cbFornecedor2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "2)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbFornecedor1
        '
        Me.cbFornecedor1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFornecedor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFornecedor1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFornecedor1.ForeColor = System.Drawing.Color.Navy
        Me.cbFornecedor1.Items.AddRange(New Object() {"TESTE"})
        Me.cbFornecedor1.Location = New System.Drawing.Point(56, 35)
        Me.cbFornecedor1.Name = "cbFornecedor1"
        Me.cbFornecedor1.Size = New System.Drawing.Size(184, 22)
        Me.cbFornecedor1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuExportar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuExportar.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DisabledGradient = True
        Me.PbMenuExportar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuExportar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DownGradient = True
        Me.PbMenuExportar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuExportar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuExportar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PbMenuExportar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PbMenuExportar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PbMenuExportar.ImageMargins = "5;5;5;5"
        Me.PbMenuExportar.Location = New System.Drawing.Point(200, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonSecondary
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
        Me.PbMenuExportar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.SidebarImage = CType(resources.GetObject("PbMenuExportarExcel.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.SidebarImage = CType(resources.GetObject("PbMenuExportarHtml.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarHtml.Text = "&Html"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.SidebarImage = CType(resources.GetObject("PbMenuExportarTXT.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarTXT.Text = "Texto"
        '
        'StiButton1
        '
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.Image = Nothing
        Me.StiButton1.Location = New System.Drawing.Point(832, 5)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.Size = New System.Drawing.Size(112, 22)
        Me.StiButton1.TabIndex = 2
        Me.StiButton1.Text = "Adicionar Colunas"
        Me.StiButton1.Visible = False
        '
        'StiButton2
        '
        Me.StiButton2.BackColor = System.Drawing.Color.Transparent
        Me.StiButton2.Image = Nothing
        Me.StiButton2.Location = New System.Drawing.Point(720, 5)
        Me.StiButton2.Name = "StiButton2"
        Me.StiButton2.Size = New System.Drawing.Size(112, 22)
        Me.StiButton2.TabIndex = 3
        Me.StiButton2.Text = "Carrega Produtos"
        Me.StiButton2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(728, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 445
        Me.Button1.Text = "Item"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(808, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 446
        Me.Button2.Text = "Remove Item"
        Me.Button2.Visible = False
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonSecondary
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesGravar, Me.PbMenuOperacoesPesquisar, Me.PbMenuSelecionaProdutos, Me.PbMenuOperacoesCancelamento, Me.PbMenuOperacoesDadosProdutos, Me.PbMenuOperacoesEncomendar, Me.PbMenuMarcarTodasLojas, Me.PbMenuOperacoesEnviarCotacaoSite})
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
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuOperacoesGravar
        '
        Me.PbMenuOperacoesGravar.Index = 0
        Me.PbMenuOperacoesGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuOperacoesGravar.Text = "Gravar Cotação"
        '
        'PbMenuOperacoesPesquisar
        '
        Me.PbMenuOperacoesPesquisar.Index = 1
        Me.PbMenuOperacoesPesquisar.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuOperacoesPesquisar.Text = "Pesquisa Cotação"
        '
        'PbMenuSelecionaProdutos
        '
        Me.PbMenuSelecionaProdutos.Index = 2
        Me.PbMenuSelecionaProdutos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSelecionarProduto, Me.PbMenuOperacoesSelecionarGrupos, Me.PbMenuOperacoesSelecionarSubgrupos, Me.PbMenuOperacoesSelecionarFornecedores})
        Me.PbMenuSelecionaProdutos.Text = "Selecionar Produtos"
        '
        'PbMenuOperacoesSelecionarProduto
        '
        Me.PbMenuOperacoesSelecionarProduto.Index = 0
        Me.PbMenuOperacoesSelecionarProduto.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuOperacoesSelecionarProduto.Text = "por Nome e Código"
        Me.PbMenuOperacoesSelecionarProduto.Visible = False
        '
        'PbMenuOperacoesSelecionarGrupos
        '
        Me.PbMenuOperacoesSelecionarGrupos.Index = 1
        Me.PbMenuOperacoesSelecionarGrupos.Shortcut = System.Windows.Forms.Shortcut.CtrlG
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
        Me.PbMenuOperacoesCancelamentoLinha.Text = "Remove Linha Selecionada"
        '
        'PbMenuOperacoesCancelamentoTotal
        '
        Me.PbMenuOperacoesCancelamentoTotal.Index = 1
        Me.PbMenuOperacoesCancelamentoTotal.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuOperacoesCancelamentoTotal.Text = "Cancela Cotação Atual (Limpa Tela)"
        '
        'PbMenuOperacoesDadosProdutos
        '
        Me.PbMenuOperacoesDadosProdutos.Index = 4
        Me.PbMenuOperacoesDadosProdutos.Text = "Informações do Produto"
        Me.PbMenuOperacoesDadosProdutos.Visible = False
        '
        'PbMenuOperacoesEncomendar
        '
        Me.PbMenuOperacoesEncomendar.Index = 5
        Me.PbMenuOperacoesEncomendar.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuOperacoesEncomendar.Text = "Fazer Encomenda"
        '
        'PbMenuMarcarTodasLojas
        '
        Me.PbMenuMarcarTodasLojas.Index = 6
        Me.PbMenuMarcarTodasLojas.Shortcut = System.Windows.Forms.Shortcut.None
        Me.PbMenuMarcarTodasLojas.Text = "Marcar Todas as Lojas"
        '
        'PbMenuOperacoesEnviarCotacaoSite
        '
        Me.PbMenuOperacoesEnviarCotacaoSite.Index = 7
        Me.PbMenuOperacoesEnviarCotacaoSite.Text = "Enviar Solicitação via Site"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 12)
        Me.Label8.TabIndex = 456
        Me.Label8.Text = "Listar"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoListagem
        '
        Me.cbTipoListagem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoListagem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoListagem.Font = New System.Drawing.Font("Arial", 7.5!)
        Me.cbTipoListagem.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoListagem.Items.AddRange(New Object() {"Reposição", "Todos"})
        Me.cbTipoListagem.Location = New System.Drawing.Point(16, 83)
        Me.cbTipoListagem.Name = "cbTipoListagem"
        Me.cbTipoListagem.Size = New System.Drawing.Size(87, 20)
        Me.cbTipoListagem.TabIndex = 0
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(16, 104)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 192
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(16, 160)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(88, 20)
        Me.txtUnidadeCompra.TabIndex = 6
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.UnidadeComFator
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtFator.Location = New System.Drawing.Point(120, 160)
        Me.txtFator.MaxLength = 10
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(72, 20)
        Me.txtFator.TabIndex = 7
        Me.txtFator.TabStop = False
        Me.txtFator.Text = "12"
        '
        'lblFator
        '
        Me.lblFator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ForeColor = System.Drawing.Color.Black
        Me.lblFator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFator.Location = New System.Drawing.Point(120, 144)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(32, 16)
        Me.lblFator.TabIndex = 195
        Me.lblFator.Text = "Fator"
        '
        'lblUnCompra
        '
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.Color.Black
        Me.lblUnCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnCompra.Location = New System.Drawing.Point(16, 144)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(24, 16)
        Me.lblUnCompra.TabIndex = 196
        Me.lblUnCompra.Text = "Un."
        '
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFornecedor.Location = New System.Drawing.Point(208, 104)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(66, 16)
        Me.lblFornecedor.TabIndex = 187
        Me.lblFornecedor.Text = "Fornecedor"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtGrupo.Location = New System.Drawing.Point(16, 120)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(88, 20)
        Me.txtGrupo.TabIndex = 3
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = ""
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtSubgrupo.Location = New System.Drawing.Point(120, 120)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(72, 20)
        Me.txtSubgrupo.TabIndex = 4
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = ""
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(120, 104)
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
        Me.lblNomeProduto.Location = New System.Drawing.Point(208, 64)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeProduto.TabIndex = 190
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtNomeProduto.Location = New System.Drawing.Point(208, 80)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(200, 20)
        Me.txtNomeProduto.TabIndex = 2
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(120, 64)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 12)
        Me.lblCodigoProduto.TabIndex = 189
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.UnidadeComFator
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtPrecoCompra.Location = New System.Drawing.Point(208, 160)
        Me.txtPrecoCompra.MaxLength = 10
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(104, 20)
        Me.txtPrecoCompra.TabIndex = 8
        Me.txtPrecoCompra.TabStop = False
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(208, 144)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(50, 12)
        Me.lblPrecoCompra.TabIndex = 188
        Me.lblPrecoCompra.Text = "Custo"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoProduto
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtCodigoProduto.Location = New System.Drawing.Point(120, 80)
        Me.txtCodigoProduto.MaxLength = 13
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(72, 20)
        Me.txtCodigoProduto.TabIndex = 1
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtFornecedor
        '
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Time_New_Roman
        Me.txtFornecedor.Location = New System.Drawing.Point(208, 120)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.ReadOnly = True
        Me.txtFornecedor.Size = New System.Drawing.Size(200, 20)
        Me.txtFornecedor.TabIndex = 5
        Me.txtFornecedor.TabStop = False
        Me.txtFornecedor.Text = ""
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 35)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlLojas.Size = New System.Drawing.Size(273, 143)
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
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.GridControlLojas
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
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowHorzLines = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "X"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "Marcar"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 96
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.Caption = "Cód."
        Me.GridColumn3.FieldName = "Código Loja"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 114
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
        Me.GridColumn4.Width = 323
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
        Me.GridColumn5.Width = 241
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
        Me.GridColumn6.Width = 69
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GridControlLojas
        Me.GridView6.Name = "GridView6"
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
        Me.GridColumn2.Width = 52
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDataCotacao)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtResponsavel)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.chkEncerrada)
        Me.GroupBox1.Controls.Add(Me.txtCodigoCotacao)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.cbTipoListagem)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.txtUnidadeCompra)
        Me.GroupBox1.Controls.Add(Me.txtFator)
        Me.GroupBox1.Controls.Add(Me.lblFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtGrupo)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupo)
        Me.GroupBox1.Controls.Add(Me.txtFornecedor)
        Me.GroupBox1.Controls.Add(Me.lblSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtPrecoCompra)
        Me.GroupBox1.Controls.Add(Me.lblPrecoCompra)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblFator)
        Me.GroupBox1.Controls.Add(Me.lblUnCompra)
        Me.GroupBox1.Controls.Add(Me.Botao_Adicionar)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 192)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "  Seleciona Produtos"
        '
        'txtDataCotacao
        '
        Me.txtDataCotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCotacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCotacao.Location = New System.Drawing.Point(184, 32)
        Me.txtDataCotacao.Name = "txtDataCotacao"
        Me.txtDataCotacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataCotacao.TabIndex = 463
        Me.txtDataCotacao.Text = "10/10/2005"
        Me.txtDataCotacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(152, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 12)
        Me.Label12.TabIndex = 462
        Me.Label12.Text = "Data:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResponsavel
        '
        Me.txtResponsavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Location = New System.Drawing.Point(320, 32)
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(88, 12)
        Me.txtResponsavel.TabIndex = 461
        Me.txtResponsavel.Text = "FULANO"
        Me.txtResponsavel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(280, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 12)
        Me.Label10.TabIndex = 460
        Me.Label10.Text = "Resp.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEncerrada
        '
        Me.chkEncerrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEncerrada.ForeColor = System.Drawing.Color.Navy
        Me.chkEncerrada.Image = Nothing
        Me.chkEncerrada.Location = New System.Drawing.Point(69, 30)
        Me.chkEncerrada.Name = "chkEncerrada"
        Me.chkEncerrada.Size = New System.Drawing.Size(16, 16)
        Me.chkEncerrada.TabIndex = 459
        '
        'txtCodigoCotacao
        '
        Me.txtCodigoCotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCotacao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoCotacao.Location = New System.Drawing.Point(88, 32)
        Me.txtCodigoCotacao.Name = "txtCodigoCotacao"
        Me.txtCodigoCotacao.Size = New System.Drawing.Size(56, 12)
        Me.txtCodigoCotacao.TabIndex = 458
        Me.txtCodigoCotacao.Text = "123456"
        Me.txtCodigoCotacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 32)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(72, 12)
        Me.lblOperador.TabIndex = 457
        Me.lblOperador.Text = "Cotação:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Botao_Adicionar
        '
        Me.Botao_Adicionar.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.Botao_Adicionar.Appearance.Options.UseForeColor = True
        Me.Botao_Adicionar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Botao_Adicionar.Location = New System.Drawing.Point(333, 159)
        Me.Botao_Adicionar.Name = "Botao_Adicionar"
        Me.Botao_Adicionar.TabIndex = 9
        Me.Botao_Adicionar.Text = "Adicionar"
        '
        'GBoxLojas
        '
        Me.GBoxLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxLojas.Controls.Add(Me.GridControlLojas)
        Me.GBoxLojas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxLojas.Location = New System.Drawing.Point(440, 8)
        Me.GBoxLojas.Name = "GBoxLojas"
        Me.GBoxLojas.Size = New System.Drawing.Size(288, 192)
        Me.GBoxLojas.TabIndex = 1
        Me.GBoxLojas.TabStop = False
        Me.GBoxLojas.Text = " Lojas"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cbFornecedor3)
        Me.GroupBox3.Controls.Add(Me.cbFornecedor2)
        Me.GroupBox3.Controls.Add(Me.cbFornecedor1)
        Me.GroupBox3.Controls.Add(Me.chkFornecedor4)
        Me.GroupBox3.Controls.Add(Me.chkFornecedor3)
        Me.GroupBox3.Controls.Add(Me.chkFornecedor2)
        Me.GroupBox3.Controls.Add(Me.chkFornecedor1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cbFornecedor4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(736, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 192)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Fornecedores"
        '
        'PanelControl3
        '
        Me.PanelControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.PictureBox1)
        Me.PanelControl3.Controls.Add(Me.GroupBox1)
        Me.PanelControl3.Controls.Add(Me.GBoxLojas)
        Me.PanelControl3.Controls.Add(Me.GroupBox3)
        Me.PanelControl3.Controls.Add(Me.GridControl1)
        Me.PanelControl3.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1000, 672)
        Me.PanelControl3.TabIndex = 0
        Me.PanelControl3.Text = "PanelControl3"
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppStyleDefault
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientSidebarHighlight
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectTransparent
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectNoEffect
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.Location = New System.Drawing.Point(296, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonSecondary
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
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNotSelected
        '
        'PbMenuCadastroLojas
        '
        Me.PbMenuCadastroLojas.Index = 0
        Me.PbMenuCadastroLojas.SidebarImage = CType(resources.GetObject("PbMenuCadastroLojas.SidebarImage"), System.Drawing.Image)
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
        Me.PbMenuCadastroProdutos.SidebarImage = CType(resources.GetObject("PbMenuCadastroProdutos.SidebarImage"), System.Drawing.Image)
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
        Me.PbMenuCadastroGrupoSubgrupo.Shortcut = System.Windows.Forms.Shortcut.None
        Me.PbMenuCadastroGrupoSubgrupo.SidebarImage = CType(resources.GetObject("PbMenuCadastroGrupoSubgrupo.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroGrupoSubgrupo.Text = "Grupos / Subgrupos"
        '
        'FRM_Cotacao_Preco
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuExportar)
        Me.Controls.Add(Me.PbMenuImpressos)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.StiButton1)
        Me.Controls.Add(Me.StiButton2)
        Me.Controls.Add(Me.BtAtualizaLista)
        Me.Controls.Add(Me.btMarcarTodos)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cotacao_Preco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cotação de Preços ::"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedor4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedor3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedor2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedor1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GBoxLojas.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
