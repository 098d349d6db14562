Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido para o Windows Form Designer
    'NÃO ultilize o procedimento abaixo para modificá-lo 
    'utilize o Editor de código do Windows Form Designer 
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Transferencia_Estoques_Lojas))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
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
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImpressos = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimeProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoesGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarGrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarSubgrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesSelecionarFornecedores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoLinha = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesCancelamentoTotal = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.chkEncerrada = New DevExpress.XtraEditors.CheckEdit
        Me.btAdicionar = New Stimulsoft.Controls.StiButton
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
        Me.cbEstoqueDestino = New Stimulsoft.Controls.StiComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbEstoque = New Stimulsoft.Controls.StiComboBox
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 715)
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
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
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
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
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
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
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
        Me.GridView2.OptionsPrint.UsePrintStyles = True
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
        Me.ColProduto.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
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
        Me.ColValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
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
        Me.PowerButton6.Text = "F2 - Pesquisa (Código Produto)  |  F5 - Gravar  |  F8 - Cancelar  |  F9 - Remover " & _
            "Linha Selecionada"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(416, 0)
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
        Me.PowerButton7.Size = New System.Drawing.Size(536, 32)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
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
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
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
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 32)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PbMenuImpressos
        '
        Me.PbMenuImpressos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PbMenuImpressos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuImpressos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuImpressos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PbMenuImpressos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PbMenuImpressos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuImpressos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuImpressos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.Gradient = True
        Me.PbMenuImpressos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.Image = CType(resources.GetObject("PbMenuImpressos.Image"), System.Drawing.Image)
        Me.PbMenuImpressos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PbMenuImpressos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PbMenuImpressos.ImageMargins = "5;3;5;5"
        Me.PbMenuImpressos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuImpressos.Menu = True
        Me.PbMenuImpressos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Horizontal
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
        Me.PbMenuImpressos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PbMenuImprimeProdutos
        '
        Me.PbMenuImprimeProdutos.Index = 0
        Me.PbMenuImprimeProdutos.Text = "Produtos"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuExportar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PbMenuExportar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PbMenuExportar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PbMenuExportar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PbMenuExportar.ImageMargins = "5;6;5;5"
        Me.PbMenuExportar.Location = New System.Drawing.Point(208, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Horizontal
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
        Me.PbMenuExportar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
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
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PbMenuOperacoes.ImageMargins = "5;4;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Horizontal
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesGravar, Me.PbMenuSelecionaProdutos, Me.PbMenuOperacoesCancelamento})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 32)
        Me.PbMenuOperacoes.TabIndex = 447
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
        '
        'PbMenuOperacoesGravar
        '
        Me.PbMenuOperacoesGravar.Index = 0
        Me.PbMenuOperacoesGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuOperacoesGravar.Text = "Gravar"
        '
        'PbMenuSelecionaProdutos
        '
        Me.PbMenuSelecionaProdutos.Index = 1
        Me.PbMenuSelecionaProdutos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSelecionarProduto, Me.PbMenuOperacoesSelecionarGrupos, Me.PbMenuOperacoesSelecionarSubgrupos, Me.PbMenuOperacoesSelecionarFornecedores})
        Me.PbMenuSelecionaProdutos.Text = "Selecionar Produtos"
        Me.PbMenuSelecionaProdutos.Visible = False
        '
        'PbMenuOperacoesSelecionarProduto
        '
        Me.PbMenuOperacoesSelecionarProduto.Index = 0
        Me.PbMenuOperacoesSelecionarProduto.Text = "por Nome e Código"
        '
        'PbMenuOperacoesSelecionarGrupos
        '
        Me.PbMenuOperacoesSelecionarGrupos.Index = 1
        Me.PbMenuOperacoesSelecionarGrupos.Text = "por Grupo"
        '
        'PbMenuOperacoesSelecionarSubgrupos
        '
        Me.PbMenuOperacoesSelecionarSubgrupos.Index = 2
        Me.PbMenuOperacoesSelecionarSubgrupos.Text = "por Subgrupo"
        '
        'PbMenuOperacoesSelecionarFornecedores
        '
        Me.PbMenuOperacoesSelecionarFornecedores.Index = 3
        Me.PbMenuOperacoesSelecionarFornecedores.Text = "por Fornecedor"
        '
        'PbMenuOperacoesCancelamento
        '
        Me.PbMenuOperacoesCancelamento.Index = 2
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
        Me.PbMenuOperacoesCancelamentoTotal.Text = "Transferência Atual"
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
        'btAdicionar
        '
        Me.btAdicionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(640, 40)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(72, 23)
        Me.btAdicionar.TabIndex = 5
        Me.btAdicionar.TabStop = False
        Me.btAdicionar.Text = "Adicionar"
        '
        'txtResponsavel
        '
        Me.txtResponsavel.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtResponsavel.BackColor = System.Drawing.Color.White
        Me.txtResponsavel.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtResponsavel.Enabled = False
        Me.txtResponsavel.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtResponsavel.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtResponsavel.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtResponsavel.Location = New System.Drawing.Point(120, 40)
        Me.txtResponsavel.MaxLength = 10
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(200, 20)
        Me.txtResponsavel.TabIndex = 1
        Me.txtResponsavel.TabStop = False
        Me.txtResponsavel.Text = "FULANO DE TAL"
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
        Me.txtDataTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtDataTransferencia.BackColor = System.Drawing.Color.White
        Me.txtDataTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataTransferencia.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtDataTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtDataTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtDataTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtDataTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtDataTransferencia.MaxLength = 10
        Me.txtDataTransferencia.Name = "txtDataTransferencia"
        Me.txtDataTransferencia.Size = New System.Drawing.Size(88, 20)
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
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGrupo.Enabled = False
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtGrupo.Location = New System.Drawing.Point(120, 88)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Size = New System.Drawing.Size(104, 20)
        Me.txtGrupo.TabIndex = 6
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = ""
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSubgrupo.Enabled = False
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtSubgrupo.Location = New System.Drawing.Point(240, 88)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgrupo.TabIndex = 7
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = ""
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
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodProduto
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoProduto.MaxLength = 13
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtCodigoTransferencia
        '
        Me.txtCodigoTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtCodigoTransferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoTransferencia.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtCodigoTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtCodigoTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemCaracterEspecial
        Me.txtCodigoTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCodigoTransferencia.Location = New System.Drawing.Point(184, 40)
        Me.txtCodigoTransferencia.MaxLength = 10
        Me.txtCodigoTransferencia.Name = "txtCodigoTransferencia"
        Me.txtCodigoTransferencia.ReadOnly = True
        Me.txtCodigoTransferencia.Size = New System.Drawing.Size(72, 20)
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
        Me.PanelControl2.Text = "PanelControl2"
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
        Me.gbProduto.Controls.Add(Me.btAdicionar)
        Me.gbProduto.Controls.Add(Me.lblUnVenda)
        Me.gbProduto.Controls.Add(Me.lblFator)
        Me.gbProduto.Controls.Add(Me.lblPrecoCompra)
        Me.gbProduto.Controls.Add(Me.lblUnCompra)
        Me.gbProduto.Controls.Add(Me.txtPrecoCompra)
        Me.gbProduto.Controls.Add(Me.txtUnidadeVenda)
        Me.gbProduto.Controls.Add(Me.txtFator)
        Me.gbProduto.Controls.Add(Me.txtUnidadeCompra)
        Me.gbProduto.Location = New System.Drawing.Point(16, 96)
        Me.gbProduto.Name = "gbProduto"
        Me.gbProduto.Size = New System.Drawing.Size(728, 128)
        Me.gbProduto.TabIndex = 3
        Me.gbProduto.TabStop = False
        Me.gbProduto.Text = " Produto"
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeProduto.Enabled = False
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtNomeProduto.Location = New System.Drawing.Point(120, 42)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(224, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'txtQtdeOrigem
        '
        Me.txtQtdeOrigem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtQtdeOrigem.BackColor = System.Drawing.Color.White
        Me.txtQtdeOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtdeOrigem.Enabled = False
        Me.txtQtdeOrigem.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtQtdeOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtQtdeOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtQtdeOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtQtdeOrigem.Location = New System.Drawing.Point(360, 42)
        Me.txtQtdeOrigem.MaxLength = 13
        Me.txtQtdeOrigem.Name = "txtQtdeOrigem"
        Me.txtQtdeOrigem.Size = New System.Drawing.Size(72, 20)
        Me.txtQtdeOrigem.TabIndex = 2
        Me.txtQtdeOrigem.Text = "1564"
        '
        'txtQtdeDestino
        '
        Me.txtQtdeDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeDestino.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtQtdeDestino.BackColor = System.Drawing.Color.White
        Me.txtQtdeDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtdeDestino.Enabled = False
        Me.txtQtdeDestino.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtQtdeDestino.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtQtdeDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtQtdeDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtQtdeDestino.Location = New System.Drawing.Point(448, 42)
        Me.txtQtdeDestino.MaxLength = 13
        Me.txtQtdeDestino.Name = "txtQtdeDestino"
        Me.txtQtdeDestino.Size = New System.Drawing.Size(72, 20)
        Me.txtQtdeDestino.TabIndex = 3
        Me.txtQtdeDestino.Text = "1564"
        '
        'txtQtdeTransferencia
        '
        Me.txtQtdeTransferencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtdeTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtQtdeTransferencia.BackColor = System.Drawing.Color.White
        Me.txtQtdeTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtdeTransferencia.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtQtdeTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtQtdeTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemCaracterEspecial
        Me.txtQtdeTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtQtdeTransferencia.Location = New System.Drawing.Point(536, 42)
        Me.txtQtdeTransferencia.MaxLength = 13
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
        Me.lblQtdeDestino.Location = New System.Drawing.Point(448, 26)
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
        Me.lblQtdeTrasnferencia.Location = New System.Drawing.Point(536, 26)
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
        Me.lblQtdeOrigem.Location = New System.Drawing.Point(360, 26)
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
        Me.lblUnVenda.Location = New System.Drawing.Point(448, 74)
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
        Me.lblFator.Location = New System.Drawing.Point(536, 74)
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
        Me.lblPrecoCompra.Location = New System.Drawing.Point(360, 74)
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
        Me.lblUnCompra.Location = New System.Drawing.Point(640, 74)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 12)
        Me.lblUnCompra.TabIndex = 456
        Me.lblUnCompra.Text = "Un. Compra"
        Me.lblUnCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrecoCompra.Enabled = False
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtPrecoCompra.Location = New System.Drawing.Point(360, 90)
        Me.txtPrecoCompra.MaxLength = 13
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtPrecoCompra.TabIndex = 8
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeVenda.Enabled = False
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtUnidadeVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(448, 90)
        Me.txtUnidadeVenda.MaxLength = 13
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeVenda.TabIndex = 9
        Me.txtUnidadeVenda.Text = "UN"
        '
        'txtFator
        '
        Me.txtFator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtFator.Location = New System.Drawing.Point(536, 90)
        Me.txtFator.MaxLength = 13
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(88, 20)
        Me.txtFator.TabIndex = 10
        Me.txtFator.Text = "12"
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtUnidadeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(640, 90)
        Me.txtUnidadeCompra.MaxLength = 13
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
        Me.gbLojaDestino.Location = New System.Drawing.Point(664, 16)
        Me.gbLojaDestino.Name = "gbLojaDestino"
        Me.gbLojaDestino.Size = New System.Drawing.Size(296, 72)
        Me.gbLojaDestino.TabIndex = 2
        Me.gbLojaDestino.TabStop = False
        Me.gbLojaDestino.Text = " Loja Destino"
        '
        'txtNomeDestino
        '
        Me.txtNomeDestino.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtNomeDestino.BackColor = System.Drawing.Color.White
        Me.txtNomeDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeDestino.Enabled = False
        Me.txtNomeDestino.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtNomeDestino.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtNomeDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtNomeDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtNomeDestino.Location = New System.Drawing.Point(104, 40)
        Me.txtNomeDestino.MaxLength = 13
        Me.txtNomeDestino.Name = "txtNomeDestino"
        Me.txtNomeDestino.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeDestino.TabIndex = 1
        Me.txtNomeDestino.Text = "LOJA EXEMPLO SUL"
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
        Me.txtLojaDestino.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtLojaDestino.BackColor = System.Drawing.Color.White
        Me.txtLojaDestino.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtLojaDestino.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtLojaDestino.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtLojaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaDestino.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaDestino.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodProduto
        Me.txtLojaDestino.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtLojaDestino.Location = New System.Drawing.Point(16, 40)
        Me.txtLojaDestino.MaxLength = 13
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
        Me.gbLojaOrigem.Location = New System.Drawing.Point(360, 16)
        Me.gbLojaOrigem.Name = "gbLojaOrigem"
        Me.gbLojaOrigem.Size = New System.Drawing.Size(296, 72)
        Me.gbLojaOrigem.TabIndex = 1
        Me.gbLojaOrigem.TabStop = False
        Me.gbLojaOrigem.Text = " Loja Origem"
        '
        'txtNomeOrigem
        '
        Me.txtNomeOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtNomeOrigem.BackColor = System.Drawing.Color.White
        Me.txtNomeOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeOrigem.Enabled = False
        Me.txtNomeOrigem.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtNomeOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtNomeOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtNomeOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtNomeOrigem.Location = New System.Drawing.Point(104, 40)
        Me.txtNomeOrigem.MaxLength = 13
        Me.txtNomeOrigem.Name = "txtNomeOrigem"
        Me.txtNomeOrigem.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeOrigem.TabIndex = 1
        Me.txtNomeOrigem.Text = "LOJA EXEMPLO NORTE"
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
        Me.txtLojaOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtLojaOrigem.BackColor = System.Drawing.Color.White
        Me.txtLojaOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtLojaOrigem.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtLojaOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtLojaOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodProduto
        Me.txtLojaOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtLojaOrigem.Location = New System.Drawing.Point(16, 40)
        Me.txtLojaOrigem.MaxLength = 13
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
        Me.gbData.Location = New System.Drawing.Point(16, 16)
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
        Me.gbContasPagar.Location = New System.Drawing.Point(752, 96)
        Me.gbContasPagar.Name = "gbContasPagar"
        Me.gbContasPagar.Size = New System.Drawing.Size(208, 128)
        Me.gbContasPagar.TabIndex = 446
        Me.gbContasPagar.TabStop = False
        Me.gbContasPagar.Text = " Contas a pagar"
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtPlano2.Location = New System.Drawing.Point(112, 88)
        Me.txtPlano2.MaxLength = 100
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(80, 20)
        Me.txtPlano2.TabIndex = 2
        Me.txtPlano2.Tag = "OBRIGATORIO"
        Me.txtPlano2.Text = ""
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
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtPlano1.Location = New System.Drawing.Point(16, 88)
        Me.txtPlano1.MaxLength = 100
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(80, 20)
        Me.txtPlano1.TabIndex = 1
        Me.txtPlano1.Tag = "OBRIGATORIO"
        Me.txtPlano1.Text = ""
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
        Me.DtVencimentoVarios.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Data Vencimento", "Vcto", 60, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valor", "Valor", 70, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Documento", "Doc", 60), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Histórico", "Histórico", 100)})
        Me.DtVencimentoVarios.Properties.DisplayMember = "Data Vencimento"
        Me.DtVencimentoVarios.Properties.DropDownRows = 10
        Me.DtVencimentoVarios.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.DtVencimentoVarios.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.DtVencimentoVarios.Properties.NullText = ""
        Me.DtVencimentoVarios.Properties.PopupWidth = 300
        Me.DtVencimentoVarios.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.DtVencimentoVarios.Properties.ValueMember = "SupplierID"
        Me.DtVencimentoVarios.Size = New System.Drawing.Size(80, 21)
        Me.DtVencimentoVarios.TabIndex = 298
        Me.DtVencimentoVarios.Visible = False
        '
        'txtDataVencimento
        '
        Me.txtDataVencimento.AutoCompletar = Controles.TextoNumerico.SimNao.sim
        Me.txtDataVencimento.BackColor = System.Drawing.Color.White
        Me.txtDataVencimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataVencimento.EnterTab = Controles.TextoNumerico.SimNao.sim
        Me.txtDataVencimento.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVencimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVencimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataVencimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtDataVencimento.Location = New System.Drawing.Point(16, 40)
        Me.txtDataVencimento.MaxLength = 10
        Me.txtDataVencimento.Name = "txtDataVencimento"
        Me.txtDataVencimento.Size = New System.Drawing.Size(80, 20)
        Me.txtDataVencimento.TabIndex = 0
        Me.txtDataVencimento.Text = "10/10/2005"
        '
        'cbEstoqueDestino
        '
        Me.cbEstoqueDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstoqueDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstoqueDestino.ForeColor = System.Drawing.Color.Navy
        Me.cbEstoqueDestino.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbEstoqueDestino.Location = New System.Drawing.Point(856, 6)
        Me.cbEstoqueDestino.Name = "cbEstoqueDestino"
        Me.cbEstoqueDestino.Size = New System.Drawing.Size(88, 20)
        Me.cbEstoqueDestino.TabIndex = 1
        Me.cbEstoqueDestino.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(768, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 12)
        Me.Label8.TabIndex = 467
        Me.Label8.Text = "Estoque Destino"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'cbEstoque
        '
        Me.cbEstoque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstoque.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstoque.ForeColor = System.Drawing.Color.Navy
        Me.cbEstoque.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbEstoque.Location = New System.Drawing.Point(664, 6)
        Me.cbEstoque.Name = "cbEstoque"
        Me.cbEstoque.Size = New System.Drawing.Size(88, 20)
        Me.cbEstoque.TabIndex = 0
        Me.cbEstoque.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(576, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 12)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Estoque Origem"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradiente
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Low
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightenImage
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.Location = New System.Drawing.Point(304, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Horizontal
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
        Me.PwBtCadastros.Size = New System.Drawing.Size(112, 32)
        Me.PwBtCadastros.TabIndex = 448
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Olive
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
        'FRM_Transferencia_Estoques_Lojas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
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
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbEstoque)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbEstoqueDestino)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Transferencia_Estoques_Lojas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Estoques entre Lojas"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEncerrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbProduto.ResumeLayout(False)
        Me.gbLojaDestino.ResumeLayout(False)
        Me.gbLojaOrigem.ResumeLayout(False)
        Me.gbData.ResumeLayout(False)
        Me.gbContasPagar.ResumeLayout(False)
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
