Partial Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    'OBS.: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Lojas))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.chkCentral = New DevExpress.XtraEditors.CheckEdit()
        Me.cbModelo = New Stimulsoft.Controls.StiComboBox()
        Me.cbArea = New Stimulsoft.Controls.StiComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtWebservice = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.txtNoLoja = New Controles.TextoNumerico()
        Me.txtCEP = New Controles.TextoNumerico()
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.lblContato = New System.Windows.Forms.Label()
        Me.txtCidade = New Controles.TextoNumerico()
        Me.lblCidadeAntiga = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.txtNomeLoja = New Controles.TextoNumerico()
        Me.lblNomeLoja = New System.Windows.Forms.Label()
        Me.txtContato = New Controles.TextoNumerico()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.lblNoLoja = New System.Windows.Forms.Label()
        Me.lblDDD = New System.Windows.Forms.Label()
        Me.txtFax = New Controles.TextoNumerico()
        Me.lblObservacão = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.txtEmail = New Controles.TextoNumerico()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.txtIE = New Controles.TextoNumerico()
        Me.lblIE = New System.Windows.Forms.Label()
        Me.txtDDI = New Controles.TextoNumerico()
        Me.lblDDI = New System.Windows.Forms.Label()
        Me.txtPais = New Controles.TextoNumerico()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelDebitoAutomatico = New Stimulsoft.Controls.StiOutlookPanel()
        Me.lblCPFCNPJProprietarioContaCorrente = New System.Windows.Forms.Label()
        Me.txtCPFCNPJProprietarioContaCorrente = New Controles.TextoNumerico()
        Me.lblNomeProprietarioConta = New System.Windows.Forms.Label()
        Me.txtNomeProprietarioConta = New Controles.TextoNumerico()
        Me.lblDigitoContaCorrente = New System.Windows.Forms.Label()
        Me.txtDigitoContaCorrente = New Controles.TextoNumerico()
        Me.lblContaCorrente = New System.Windows.Forms.Label()
        Me.txtContaCorrente = New Controles.TextoNumerico()
        Me.lblDigitoAgencia = New System.Windows.Forms.Label()
        Me.txtDigitoAgencia = New Controles.TextoNumerico()
        Me.lblAgencia = New System.Windows.Forms.Label()
        Me.txtAgencia = New Controles.TextoNumerico()
        Me.lblCodigoBanco = New System.Windows.Forms.Label()
        Me.txtCodigoBanco = New Controles.TextoNumerico()
        Me.lblNomeAgencia = New System.Windows.Forms.Label()
        Me.txtNomeAgencia = New Controles.TextoNumerico()
        Me.ckbReceberEmail = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelNFe = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtNFe_Num_Serie = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNFe_Num_Atual_NF = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbNFe_Certificado = New Stimulsoft.Controls.StiComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNFe_CNAE = New Controles.TextoNumerico()
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtAliquotaSN = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbContabilista = New Stimulsoft.Controls.StiComboBox()
        Me.txtIM = New Controles.TextoNumerico()
        Me.lblIM = New System.Windows.Forms.Label()
        Me.chkUsaFLI = New Stimulsoft.Controls.StiCheckBox()
        Me.lblVencimentoContrato = New System.Windows.Forms.Label()
        Me.txtDataAbertura = New Controles.TextoNumerico()
        Me.lblDataAbertura = New System.Windows.Forms.Label()
        Me.txtMetragem = New Controles.TextoNumerico()
        Me.lblMetragem = New System.Windows.Forms.Label()
        Me.txtAmbiente = New Controles.TextoNumerico()
        Me.lblAmbiente = New System.Windows.Forms.Label()
        Me.txtVencimentoContrato = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRazaoSocial = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbCRT = New Stimulsoft.Controls.StiComboBox()
        Me.txtTaxaFranquia = New Controles.TextoNumerico()
        Me.lblTaxaPropaganda = New System.Windows.Forms.Label()
        Me.lblTaxaFranquia = New System.Windows.Forms.Label()
        Me.txtTaxaPropaganda = New Controles.TextoNumerico()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuApagarTodosSubgrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkCentral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelDebitoAutomatico.SuspendLayout()
        Me.OutlookPanelNFe.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.OutlookPanelAdicionais.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(10, 361)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(536, 153)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoLoja, Me.ColunaNomeLoja, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaEstado, Me.ColunaCidade})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoLoja, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoLoja
        '
        Me.ColunaCodigoLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoLoja.Caption = "Nº Loja"
        Me.ColunaCodigoLoja.FieldName = "Código Loja"
        Me.ColunaCodigoLoja.Name = "ColunaCodigoLoja"
        Me.ColunaCodigoLoja.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCodigoLoja.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoLoja.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoLoja.Visible = True
        Me.ColunaCodigoLoja.VisibleIndex = 0
        Me.ColunaCodigoLoja.Width = 66
        '
        'ColunaNomeLoja
        '
        Me.ColunaNomeLoja.Caption = "Nome"
        Me.ColunaNomeLoja.FieldName = "Nome Loja"
        Me.ColunaNomeLoja.Name = "ColunaNomeLoja"
        Me.ColunaNomeLoja.OptionsColumn.AllowEdit = False
        Me.ColunaNomeLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaNomeLoja.OptionsColumn.ReadOnly = True
        Me.ColunaNomeLoja.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeLoja.OptionsFilter.AllowFilter = False
        Me.ColunaNomeLoja.Visible = True
        Me.ColunaNomeLoja.VisibleIndex = 1
        Me.ColunaNomeLoja.Width = 180
        '
        'ColunaDDD
        '
        Me.ColunaDDD.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.Caption = "DDD"
        Me.ColunaDDD.FieldName = "DDD"
        Me.ColunaDDD.Name = "ColunaDDD"
        Me.ColunaDDD.OptionsColumn.AllowEdit = False
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 2
        Me.ColunaDDD.Width = 51
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 3
        Me.ColunaTelefone.Width = 71
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaEstado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.OptionsColumn.AllowEdit = False
        Me.ColunaEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaEstado.OptionsColumn.ReadOnly = True
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 4
        Me.ColunaEstado.Width = 50
        '
        'ColunaCidade
        '
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.DisplayFormat.FormatString = "d"
        Me.ColunaCidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.OptionsColumn.AllowEdit = False
        Me.ColunaCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCidade.OptionsColumn.ReadOnly = True
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 5
        Me.ColunaCidade.Width = 116
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(472, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código Loja", "Nome Loja", "UF", "DDD", "Telefone", "Cidade"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(224, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCor
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(408, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(558, 519)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 306)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAguarde)
        Me.GroupBox1.Controls.Add(Me.chkCentral)
        Me.GroupBox1.Controls.Add(Me.cbModelo)
        Me.GroupBox1.Controls.Add(Me.cbArea)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtWebservice)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.txtNoLoja)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.lblContato)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidadeAntiga)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeLoja)
        Me.GroupBox1.Controls.Add(Me.lblNomeLoja)
        Me.GroupBox1.Controls.Add(Me.txtContato)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.lblNoLoja)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.lblObservacão)
        Me.GroupBox1.Controls.Add(Me.lblFax)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 292)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Maroon
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(44, 218)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(503, 51)
        Me.lblAguarde.TabIndex = 499
        Me.lblAguarde.Text = "Aguarde, ajustando Mix..."
        Me.lblAguarde.Visible = False
        '
        'chkCentral
        '
        Me.chkCentral.Location = New System.Drawing.Point(462, 20)
        Me.chkCentral.Name = "chkCentral"
        Me.chkCentral.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCentral.Properties.Appearance.Options.UseForeColor = True
        Me.chkCentral.Properties.Caption = "Central"
        Me.chkCentral.Size = New System.Drawing.Size(58, 19)
        Me.chkCentral.TabIndex = 265
        Me.chkCentral.ToolTip = "Para habilitar a central é necessário licença MultiLojas e usuário master"
        '
        'cbModelo
        '
        Me.cbModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModelo.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbModelo.ForeColor = System.Drawing.Color.Navy
        Me.cbModelo.Location = New System.Drawing.Point(288, 262)
        Me.cbModelo.MaxLength = 2
        Me.cbModelo.Name = "cbModelo"
        Me.cbModelo.Size = New System.Drawing.Size(232, 20)
        Me.cbModelo.TabIndex = 17
        '
        'cbArea
        '
        Me.cbArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbArea.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbArea.ForeColor = System.Drawing.Color.Navy
        Me.cbArea.Location = New System.Drawing.Point(16, 262)
        Me.cbArea.MaxLength = 2
        Me.cbArea.Name = "cbArea"
        Me.cbArea.Size = New System.Drawing.Size(240, 20)
        Me.cbArea.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(17, 247)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 12)
        Me.Label7.TabIndex = 264
        Me.Label7.Text = "Área"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(288, 247)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 12)
        Me.Label6.TabIndex = 263
        Me.Label6.Text = "Modelo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(288, 144)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(232, 20)
        Me.cbCidade.TabIndex = 8
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(288, 128)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 262
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebservice
        '
        Me.txtWebservice.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtWebservice.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtWebservice.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtWebservice.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtWebservice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebservice.ForeColor = System.Drawing.Color.Navy
        Me.txtWebservice.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtWebservice.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MINÚSCULA
        Me.txtWebservice.Location = New System.Drawing.Point(16, 224)
        Me.txtWebservice.MaxLength = 100
        Me.txtWebservice.MostrarMensagem = True
        Me.txtWebservice.Name = "txtWebservice"
        Me.txtWebservice.Size = New System.Drawing.Size(240, 20)
        Me.txtWebservice.TabIndex = 14
        Me.txtWebservice.Text = "http://localhost/wsmisterchefnet/servico2.asmx"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 12)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "Web Service"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Fone
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTelefone.Location = New System.Drawing.Point(120, 184)
        Me.txtTelefone.MaxLength = 20
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(64, 20)
        Me.txtTelefone.TabIndex = 11
        Me.txtTelefone.Text = "5555-0100"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(120, 168)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoLoja
        '
        Me.txtNoLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNoLoja.BackColor = System.Drawing.Color.White
        Me.txtNoLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNoLoja.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNoLoja.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNoLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNoLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNoLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNoLoja.Location = New System.Drawing.Point(16, 64)
        Me.txtNoLoja.MaxLength = 8
        Me.txtNoLoja.MostrarMensagem = True
        Me.txtNoLoja.Name = "txtNoLoja"
        Me.txtNoLoja.ReadOnly = True
        Me.txtNoLoja.Size = New System.Drawing.Size(48, 20)
        Me.txtNoLoja.TabIndex = 0
        Me.txtNoLoja.Text = "1"
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCEP.Location = New System.Drawing.Point(16, 184)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(64, 20)
        Me.txtCEP.TabIndex = 9
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "00000-000"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(208, 144)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 7
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtObservacao.Location = New System.Drawing.Point(288, 184)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(232, 20)
        Me.txtObservacao.TabIndex = 13
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(17, 170)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(40, 14)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(211, 128)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContato
        '
        Me.lblContato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContato.Location = New System.Drawing.Point(288, 48)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.Size = New System.Drawing.Size(72, 12)
        Me.lblContato.TabIndex = 247
        Me.lblContato.Text = "Contato"
        Me.lblContato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCidade.Location = New System.Drawing.Point(288, 224)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(232, 20)
        Me.txtCidade.TabIndex = 15
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'lblCidadeAntiga
        '
        Me.lblCidadeAntiga.BackColor = System.Drawing.Color.Transparent
        Me.lblCidadeAntiga.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidadeAntiga.ForeColor = System.Drawing.Color.Red
        Me.lblCidadeAntiga.Location = New System.Drawing.Point(288, 208)
        Me.lblCidadeAntiga.Name = "lblCidadeAntiga"
        Me.lblCidadeAntiga.Size = New System.Drawing.Size(112, 12)
        Me.lblCidadeAntiga.TabIndex = 226
        Me.lblCidadeAntiga.Text = "Cidade a Corrigir"
        Me.lblCidadeAntiga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairro.Location = New System.Drawing.Point(16, 144)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(175, 20)
        Me.txtBairro.TabIndex = 6
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(16, 128)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(16, 89)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 14)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEndereco.Location = New System.Drawing.Point(16, 104)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(241, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA EXEMPLO"
        '
        'txtNomeLoja
        '
        Me.txtNomeLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNomeLoja.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeLoja.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNomeLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtNomeLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeLoja.Location = New System.Drawing.Point(80, 64)
        Me.txtNomeLoja.MaxLength = 100
        Me.txtNomeLoja.MostrarMensagem = True
        Me.txtNomeLoja.Name = "txtNomeLoja"
        Me.txtNomeLoja.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeLoja.TabIndex = 1
        Me.txtNomeLoja.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblNomeLoja
        '
        Me.lblNomeLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeLoja.Location = New System.Drawing.Point(80, 48)
        Me.lblNomeLoja.Name = "lblNomeLoja"
        Me.lblNomeLoja.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeLoja.TabIndex = 220
        Me.lblNomeLoja.Text = "Nome"
        Me.lblNomeLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContato
        '
        Me.txtContato.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtContato.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtContato.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.ForeColor = System.Drawing.Color.Navy
        Me.txtContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContato.Location = New System.Drawing.Point(288, 64)
        Me.txtContato.MaxLength = 100
        Me.txtContato.MostrarMensagem = True
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(232, 20)
        Me.txtContato.TabIndex = 2
        Me.txtContato.Text = "FULANO DE TAL"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(352, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(77, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(288, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(72, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atual.:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "OPERADOR EXEMPLO"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDDD.Location = New System.Drawing.Point(88, 184)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(24, 20)
        Me.txtDDD.TabIndex = 10
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNoLoja
        '
        Me.lblNoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoLoja.Location = New System.Drawing.Point(16, 48)
        Me.lblNoLoja.Name = "lblNoLoja"
        Me.lblNoLoja.Size = New System.Drawing.Size(48, 14)
        Me.lblNoLoja.TabIndex = 95
        Me.lblNoLoja.Text = "Nº Loja"
        Me.lblNoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(88, 168)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtFax.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFax.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Fone
        Me.txtFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFax.Location = New System.Drawing.Point(192, 184)
        Me.txtFax.MaxLength = 20
        Me.txtFax.MostrarMensagem = True
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(64, 20)
        Me.txtFax.TabIndex = 12
        Me.txtFax.Text = "5555-0101"
        '
        'lblObservacão
        '
        Me.lblObservacão.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacão.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacão.Location = New System.Drawing.Point(288, 168)
        Me.lblObservacão.Name = "lblObservacão"
        Me.lblObservacão.Size = New System.Drawing.Size(72, 16)
        Me.lblObservacão.TabIndex = 259
        Me.lblObservacão.Text = "Observação"
        Me.lblObservacão.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(192, 168)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.Size = New System.Drawing.Size(32, 12)
        Me.lblFax.TabIndex = 238
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MINÚSCULA
        Me.txtNumero.Location = New System.Drawing.Point(288, 104)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 4
        Me.txtNumero.Tag = ""
        Me.txtNumero.Text = "100"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(288, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 12)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "Número"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(352, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 224
        Me.Label3.Text = "Complemento"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtComplemento.Location = New System.Drawing.Point(352, 104)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(168, 20)
        Me.txtComplemento.TabIndex = 5
        Me.txtComplemento.Tag = ""
        Me.txtComplemento.Text = "2º ANDAR"
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MINÚSCULA
        Me.txtEmail.Location = New System.Drawing.Point(8, 201)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(176, 20)
        Me.txtEmail.TabIndex = 4
        Me.txtEmail.Text = "contato@empresa.example"
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(8, 185)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(40, 12)
        Me.lblEmail.TabIndex = 255
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCNPJ.Location = New System.Drawing.Point(8, 80)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(176, 20)
        Me.txtCNPJ.TabIndex = 1
        Me.txtCNPJ.Text = "11.222.333/0001-81"
        '
        'lblCNPJ
        '
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(8, 64)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNPJ.Size = New System.Drawing.Size(104, 12)
        Me.lblCNPJ.TabIndex = 251
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIE.Location = New System.Drawing.Point(8, 120)
        Me.txtIE.MaxLength = 20
        Me.txtIE.MostrarMensagem = True
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(176, 20)
        Me.txtIE.TabIndex = 2
        Me.txtIE.Text = "11.222.333/0001-81"
        '
        'lblIE
        '
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(8, 104)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIE.Size = New System.Drawing.Size(104, 14)
        Me.lblIE.TabIndex = 250
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDI
        '
        Me.txtDDI.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtDDI.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDI.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtDDI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDI.ForeColor = System.Drawing.Color.Navy
        Me.txtDDI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtDDI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDDI.Location = New System.Drawing.Point(8, 241)
        Me.txtDDI.MaxLength = 2
        Me.txtDDI.MostrarMensagem = True
        Me.txtDDI.Name = "txtDDI"
        Me.txtDDI.Size = New System.Drawing.Size(32, 20)
        Me.txtDDI.TabIndex = 5
        Me.txtDDI.Tag = "OBRIGATORIO"
        Me.txtDDI.Text = "16"
        Me.txtDDI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDDI
        '
        Me.lblDDI.BackColor = System.Drawing.Color.Transparent
        Me.lblDDI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDI.Location = New System.Drawing.Point(8, 225)
        Me.lblDDI.Name = "lblDDI"
        Me.lblDDI.Size = New System.Drawing.Size(32, 12)
        Me.lblDDI.TabIndex = 239
        Me.lblDDI.Text = "DDI"
        Me.lblDDI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPais
        '
        Me.txtPais.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtPais.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtPais.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.ForeColor = System.Drawing.Color.Navy
        Me.txtPais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtPais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPais.Location = New System.Drawing.Point(48, 241)
        Me.txtPais.MaxLength = 100
        Me.txtPais.MostrarMensagem = True
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(136, 20)
        Me.txtPais.TabIndex = 6
        Me.txtPais.Tag = "OBRIGATORIO"
        Me.txtPais.Text = "BRASIL"
        '
        'lblPais
        '
        Me.lblPais.BackColor = System.Drawing.Color.Transparent
        Me.lblPais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPais.Location = New System.Drawing.Point(48, 225)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(72, 12)
        Me.lblPais.TabIndex = 233
        Me.lblPais.Text = "País"
        Me.lblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelDebitoAutomatico)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelNFe)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(578, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(204, 520)
        Me.StiOutlookBarInfosProdutos.TabIndex = 1
        '
        'OutlookPanelDebitoAutomatico
        '
        Me.OutlookPanelDebitoAutomatico.Collapsed = True
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblCPFCNPJProprietarioContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtCPFCNPJProprietarioContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblNomeProprietarioConta)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtNomeProprietarioConta)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblDigitoContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtDigitoContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtContaCorrente)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblDigitoAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtDigitoAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblCodigoBanco)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtCodigoBanco)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.lblNomeAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.txtNomeAgencia)
        Me.OutlookPanelDebitoAutomatico.Controls.Add(Me.ckbReceberEmail)
        Me.OutlookPanelDebitoAutomatico.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelDebitoAutomatico.Location = New System.Drawing.Point(0, 247)
        Me.OutlookPanelDebitoAutomatico.Name = "OutlookPanelDebitoAutomatico"
        Me.OutlookPanelDebitoAutomatico.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelDebitoAutomatico.Size = New System.Drawing.Size(202, 268)
        Me.OutlookPanelDebitoAutomatico.TabIndex = 2
        Me.OutlookPanelDebitoAutomatico.Text = "Débito Automático"
        '
        'lblCPFCNPJProprietarioContaCorrente
        '
        Me.lblCPFCNPJProprietarioContaCorrente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPFCNPJProprietarioContaCorrente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPFCNPJProprietarioContaCorrente.Location = New System.Drawing.Point(8, 218)
        Me.lblCPFCNPJProprietarioContaCorrente.Name = "lblCPFCNPJProprietarioContaCorrente"
        Me.lblCPFCNPJProprietarioContaCorrente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPFCNPJProprietarioContaCorrente.Size = New System.Drawing.Size(174, 13)
        Me.lblCPFCNPJProprietarioContaCorrente.TabIndex = 287
        Me.lblCPFCNPJProprietarioContaCorrente.Text = "CPF/CNPJ do Proprietário da Conta"
        Me.lblCPFCNPJProprietarioContaCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPFCNPJProprietarioContaCorrente
        '
        Me.txtCPFCNPJProprietarioContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCPFCNPJProprietarioContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtCPFCNPJProprietarioContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCPFCNPJProprietarioContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtCPFCNPJProprietarioContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPFCNPJProprietarioContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtCPFCNPJProprietarioContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCPFCNPJProprietarioContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCPFCNPJProprietarioContaCorrente.Location = New System.Drawing.Point(11, 234)
        Me.txtCPFCNPJProprietarioContaCorrente.MaxLength = 19
        Me.txtCPFCNPJProprietarioContaCorrente.MostrarMensagem = True
        Me.txtCPFCNPJProprietarioContaCorrente.Name = "txtCPFCNPJProprietarioContaCorrente"
        Me.txtCPFCNPJProprietarioContaCorrente.Size = New System.Drawing.Size(173, 20)
        Me.txtCPFCNPJProprietarioContaCorrente.TabIndex = 286
        '
        'lblNomeProprietarioConta
        '
        Me.lblNomeProprietarioConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProprietarioConta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProprietarioConta.Location = New System.Drawing.Point(8, 179)
        Me.lblNomeProprietarioConta.Name = "lblNomeProprietarioConta"
        Me.lblNomeProprietarioConta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNomeProprietarioConta.Size = New System.Drawing.Size(144, 13)
        Me.lblNomeProprietarioConta.TabIndex = 285
        Me.lblNomeProprietarioConta.Text = "Nome Proprietário da Conta"
        Me.lblNomeProprietarioConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProprietarioConta
        '
        Me.txtNomeProprietarioConta.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProprietarioConta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNomeProprietarioConta.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProprietarioConta.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNomeProprietarioConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProprietarioConta.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProprietarioConta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtNomeProprietarioConta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeProprietarioConta.Location = New System.Drawing.Point(11, 195)
        Me.txtNomeProprietarioConta.MaxLength = 250
        Me.txtNomeProprietarioConta.MostrarMensagem = True
        Me.txtNomeProprietarioConta.Name = "txtNomeProprietarioConta"
        Me.txtNomeProprietarioConta.Size = New System.Drawing.Size(173, 20)
        Me.txtNomeProprietarioConta.TabIndex = 284
        '
        'lblDigitoContaCorrente
        '
        Me.lblDigitoContaCorrente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigitoContaCorrente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitoContaCorrente.Location = New System.Drawing.Point(148, 140)
        Me.lblDigitoContaCorrente.Name = "lblDigitoContaCorrente"
        Me.lblDigitoContaCorrente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDigitoContaCorrente.Size = New System.Drawing.Size(36, 13)
        Me.lblDigitoContaCorrente.TabIndex = 283
        Me.lblDigitoContaCorrente.Text = "Dígito"
        Me.lblDigitoContaCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoContaCorrente
        '
        Me.txtDigitoContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDigitoContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtDigitoContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDigitoContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtDigitoContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtDigitoContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDigitoContaCorrente.Location = New System.Drawing.Point(151, 156)
        Me.txtDigitoContaCorrente.MaxLength = 1
        Me.txtDigitoContaCorrente.MostrarMensagem = True
        Me.txtDigitoContaCorrente.Name = "txtDigitoContaCorrente"
        Me.txtDigitoContaCorrente.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoContaCorrente.TabIndex = 282
        '
        'lblContaCorrente
        '
        Me.lblContaCorrente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaCorrente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContaCorrente.Location = New System.Drawing.Point(8, 140)
        Me.lblContaCorrente.Name = "lblContaCorrente"
        Me.lblContaCorrente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContaCorrente.Size = New System.Drawing.Size(104, 13)
        Me.lblContaCorrente.TabIndex = 281
        Me.lblContaCorrente.Text = "Conta Corrente"
        Me.lblContaCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContaCorrente.Location = New System.Drawing.Point(11, 156)
        Me.txtContaCorrente.MaxLength = 12
        Me.txtContaCorrente.MostrarMensagem = True
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(134, 20)
        Me.txtContaCorrente.TabIndex = 280
        '
        'lblDigitoAgencia
        '
        Me.lblDigitoAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigitoAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitoAgencia.Location = New System.Drawing.Point(148, 100)
        Me.lblDigitoAgencia.Name = "lblDigitoAgencia"
        Me.lblDigitoAgencia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDigitoAgencia.Size = New System.Drawing.Size(36, 13)
        Me.lblDigitoAgencia.TabIndex = 279
        Me.lblDigitoAgencia.Text = "Dígito"
        Me.lblDigitoAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoAgencia
        '
        Me.txtDigitoAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDigitoAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtDigitoAgencia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDigitoAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtDigitoAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtDigitoAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDigitoAgencia.Location = New System.Drawing.Point(151, 116)
        Me.txtDigitoAgencia.MaxLength = 1
        Me.txtDigitoAgencia.MostrarMensagem = True
        Me.txtDigitoAgencia.Name = "txtDigitoAgencia"
        Me.txtDigitoAgencia.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoAgencia.TabIndex = 278
        '
        'lblAgencia
        '
        Me.lblAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAgencia.Location = New System.Drawing.Point(67, 100)
        Me.lblAgencia.Name = "lblAgencia"
        Me.lblAgencia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAgencia.Size = New System.Drawing.Size(72, 13)
        Me.lblAgencia.TabIndex = 277
        Me.lblAgencia.Text = "Agência"
        Me.lblAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgencia
        '
        Me.txtAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtAgencia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAgencia.Location = New System.Drawing.Point(70, 116)
        Me.txtAgencia.MaxLength = 12
        Me.txtAgencia.MostrarMensagem = True
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Size = New System.Drawing.Size(75, 20)
        Me.txtAgencia.TabIndex = 276
        '
        'lblCodigoBanco
        '
        Me.lblCodigoBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBanco.Location = New System.Drawing.Point(8, 100)
        Me.lblCodigoBanco.Name = "lblCodigoBanco"
        Me.lblCodigoBanco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodigoBanco.Size = New System.Drawing.Size(72, 13)
        Me.lblCodigoBanco.TabIndex = 275
        Me.lblCodigoBanco.Text = "Cód. Banco"
        Me.lblCodigoBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtCodigoBanco.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoBanco.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtCodigoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCodigoBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoBanco.Location = New System.Drawing.Point(11, 116)
        Me.txtCodigoBanco.MaxLength = 10
        Me.txtCodigoBanco.MostrarMensagem = True
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Size = New System.Drawing.Size(53, 20)
        Me.txtCodigoBanco.TabIndex = 274
        '
        'lblNomeAgencia
        '
        Me.lblNomeAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeAgencia.Location = New System.Drawing.Point(8, 60)
        Me.lblNomeAgencia.Name = "lblNomeAgencia"
        Me.lblNomeAgencia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNomeAgencia.Size = New System.Drawing.Size(127, 13)
        Me.lblNomeAgencia.TabIndex = 273
        Me.lblNomeAgencia.Text = "Nome da agência"
        Me.lblNomeAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeAgencia
        '
        Me.txtNomeAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNomeAgencia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNomeAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtNomeAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeAgencia.Location = New System.Drawing.Point(11, 76)
        Me.txtNomeAgencia.MaxLength = 250
        Me.txtNomeAgencia.MostrarMensagem = True
        Me.txtNomeAgencia.Name = "txtNomeAgencia"
        Me.txtNomeAgencia.Size = New System.Drawing.Size(173, 20)
        Me.txtNomeAgencia.TabIndex = 272
        '
        'ckbReceberEmail
        '
        Me.ckbReceberEmail.BackColor = System.Drawing.Color.Transparent
        Me.ckbReceberEmail.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ckbReceberEmail.ForeColor = System.Drawing.Color.Navy
        Me.ckbReceberEmail.Image = Nothing
        Me.ckbReceberEmail.Location = New System.Drawing.Point(11, 34)
        Me.ckbReceberEmail.Name = "ckbReceberEmail"
        Me.ckbReceberEmail.Size = New System.Drawing.Size(181, 24)
        Me.ckbReceberEmail.TabIndex = 17
        Me.ckbReceberEmail.Text = "Receber e-mail"
        Me.ckbReceberEmail.UseVisualStyleBackColor = False
        '
        'OutlookPanelNFe
        '
        Me.OutlookPanelNFe.Collapsed = True
        Me.OutlookPanelNFe.Controls.Add(Me.GroupBox3)
        Me.OutlookPanelNFe.Controls.Add(Me.Label9)
        Me.OutlookPanelNFe.Controls.Add(Me.cbNFe_Certificado)
        Me.OutlookPanelNFe.Controls.Add(Me.Label13)
        Me.OutlookPanelNFe.Controls.Add(Me.txtNFe_CNAE)
        Me.OutlookPanelNFe.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelNFe.Location = New System.Drawing.Point(0, 22)
        Me.OutlookPanelNFe.Name = "OutlookPanelNFe"
        Me.OutlookPanelNFe.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelNFe.Size = New System.Drawing.Size(202, 225)
        Me.OutlookPanelNFe.TabIndex = 1
        Me.OutlookPanelNFe.Text = "NF-e / NFC-e"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtNFe_Num_Serie)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtNFe_Num_Atual_NF)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 113)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(176, 102)
        Me.GroupBox3.TabIndex = 274
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "NF-e"
        '
        'txtNFe_Num_Serie
        '
        Me.txtNFe_Num_Serie.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Num_Serie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNFe_Num_Serie.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Num_Serie.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNFe_Num_Serie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Num_Serie.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Num_Serie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNFe_Num_Serie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNFe_Num_Serie.Location = New System.Drawing.Point(6, 36)
        Me.txtNFe_Num_Serie.MaxLength = 3
        Me.txtNFe_Num_Serie.MostrarMensagem = True
        Me.txtNFe_Num_Serie.Name = "txtNFe_Num_Serie"
        Me.txtNFe_Num_Serie.Size = New System.Drawing.Size(164, 20)
        Me.txtNFe_Num_Serie.TabIndex = 268
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 269
        Me.Label10.Text = "Número de Série NFe"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(6, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(127, 13)
        Me.Label11.TabIndex = 271
        Me.Label11.Text = "Número Atual NF-e"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_Num_Atual_NF
        '
        Me.txtNFe_Num_Atual_NF.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Num_Atual_NF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNFe_Num_Atual_NF.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Num_Atual_NF.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNFe_Num_Atual_NF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Num_Atual_NF.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Num_Atual_NF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNFe_Num_Atual_NF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNFe_Num_Atual_NF.Location = New System.Drawing.Point(6, 75)
        Me.txtNFe_Num_Atual_NF.MaxLength = 9
        Me.txtNFe_Num_Atual_NF.MostrarMensagem = True
        Me.txtNFe_Num_Atual_NF.Name = "txtNFe_Num_Atual_NF"
        Me.txtNFe_Num_Atual_NF.Size = New System.Drawing.Size(164, 20)
        Me.txtNFe_Num_Atual_NF.TabIndex = 270
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 12)
        Me.Label9.TabIndex = 267
        Me.Label9.Text = "Certificado"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbNFe_Certificado
        '
        Me.cbNFe_Certificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNFe_Certificado.ForeColor = System.Drawing.Color.Navy
        Me.cbNFe_Certificado.Location = New System.Drawing.Point(8, 46)
        Me.cbNFe_Certificado.MaxLength = 2
        Me.cbNFe_Certificado.Name = "cbNFe_Certificado"
        Me.cbNFe_Certificado.Size = New System.Drawing.Size(176, 22)
        Me.cbNFe_Certificado.TabIndex = 266
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(127, 13)
        Me.Label13.TabIndex = 273
        Me.Label13.Text = "CNAE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_CNAE
        '
        Me.txtNFe_CNAE.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_CNAE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtNFe_CNAE.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_CNAE.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtNFe_CNAE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_CNAE.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_CNAE.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtNFe_CNAE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNFe_CNAE.Location = New System.Drawing.Point(8, 87)
        Me.txtNFe_CNAE.MaxLength = 7
        Me.txtNFe_CNAE.MostrarMensagem = True
        Me.txtNFe_CNAE.Name = "txtNFe_CNAE"
        Me.txtNFe_CNAE.Size = New System.Drawing.Size(176, 20)
        Me.txtNFe_CNAE.TabIndex = 272
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = False
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtAliquotaSN)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label12)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label8)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbContabilista)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtIM)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblIM)
        Me.OutlookPanelAdicionais.Controls.Add(Me.chkUsaFLI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblVencimentoContrato)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDataAbertura)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDataAbertura)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtMetragem)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblMetragem)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtAmbiente)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblAmbiente)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtVencimentoContrato)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDDI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDDI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label4)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtRazaoSocial)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label5)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbCRT)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtTaxaFranquia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblTaxaPropaganda)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblTaxaFranquia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtTaxaPropaganda)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelAdicionais.TabIndex = 0
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'txtAliquotaSN
        '
        Me.txtAliquotaSN.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtAliquotaSN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtAliquotaSN.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtAliquotaSN.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtAliquotaSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaSN.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaSN.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliquotaSN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAliquotaSN.Location = New System.Drawing.Point(8, 402)
        Me.txtAliquotaSN.MaxLength = 5
        Me.txtAliquotaSN.MostrarMensagem = True
        Me.txtAliquotaSN.Name = "txtAliquotaSN"
        Me.txtAliquotaSN.Size = New System.Drawing.Size(104, 20)
        Me.txtAliquotaSN.TabIndex = 12
        Me.txtAliquotaSN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 386)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(172, 13)
        Me.Label12.TabIndex = 272
        Me.Label12.Text = "Alíquota Crédito SN"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 464)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 12)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "Contabilista"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbContabilista
        '
        Me.cbContabilista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbContabilista.ForeColor = System.Drawing.Color.Navy
        Me.cbContabilista.Location = New System.Drawing.Point(8, 480)
        Me.cbContabilista.MaxLength = 2
        Me.cbContabilista.Name = "cbContabilista"
        Me.cbContabilista.Size = New System.Drawing.Size(176, 22)
        Me.cbContabilista.TabIndex = 14
        '
        'txtIM
        '
        Me.txtIM.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtIM.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtIM.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIM.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIM.ForeColor = System.Drawing.Color.Navy
        Me.txtIM.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtIM.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIM.Location = New System.Drawing.Point(8, 162)
        Me.txtIM.MaxLength = 15
        Me.txtIM.MostrarMensagem = True
        Me.txtIM.Name = "txtIM"
        Me.txtIM.Size = New System.Drawing.Size(176, 20)
        Me.txtIM.TabIndex = 3
        Me.txtIM.Text = "111111111111111"
        '
        'lblIM
        '
        Me.lblIM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIM.Location = New System.Drawing.Point(8, 146)
        Me.lblIM.Name = "lblIM"
        Me.lblIM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIM.Size = New System.Drawing.Size(104, 14)
        Me.lblIM.TabIndex = 268
        Me.lblIM.Text = "Inscrição Municipal"
        Me.lblIM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUsaFLI
        '
        Me.chkUsaFLI.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkUsaFLI.ForeColor = System.Drawing.Color.Navy
        Me.chkUsaFLI.Image = Nothing
        Me.chkUsaFLI.Location = New System.Drawing.Point(8, 505)
        Me.chkUsaFLI.Name = "chkUsaFLI"
        Me.chkUsaFLI.Size = New System.Drawing.Size(176, 24)
        Me.chkUsaFLI.TabIndex = 15
        Me.chkUsaFLI.Text = "Contabilizar Folha Inventário"
        Me.chkUsaFLI.UseVisualStyleBackColor = False
        '
        'lblVencimentoContrato
        '
        Me.lblVencimentoContrato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVencimentoContrato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVencimentoContrato.Location = New System.Drawing.Point(104, 305)
        Me.lblVencimentoContrato.Name = "lblVencimentoContrato"
        Me.lblVencimentoContrato.Size = New System.Drawing.Size(80, 13)
        Me.lblVencimentoContrato.TabIndex = 263
        Me.lblVencimentoContrato.Text = "Vcto. Contrato"
        Me.lblVencimentoContrato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtDataAbertura.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDataAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtDataAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataAbertura.Location = New System.Drawing.Point(8, 321)
        Me.txtDataAbertura.MaxLength = 100
        Me.txtDataAbertura.MostrarMensagem = True
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.Size = New System.Drawing.Size(80, 20)
        Me.txtDataAbertura.TabIndex = 9
        Me.txtDataAbertura.Text = "10/10/2010"
        Me.txtDataAbertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 305)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(80, 13)
        Me.lblDataAbertura.TabIndex = 0
        Me.lblDataAbertura.Text = "Data Abertura"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMetragem
        '
        Me.txtMetragem.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtMetragem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtMetragem.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtMetragem.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtMetragem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetragem.ForeColor = System.Drawing.Color.Navy
        Me.txtMetragem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtMetragem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMetragem.Location = New System.Drawing.Point(129, 281)
        Me.txtMetragem.MaxLength = 4
        Me.txtMetragem.MostrarMensagem = True
        Me.txtMetragem.Name = "txtMetragem"
        Me.txtMetragem.Size = New System.Drawing.Size(55, 20)
        Me.txtMetragem.TabIndex = 8
        Me.txtMetragem.Text = "84"
        '
        'lblMetragem
        '
        Me.lblMetragem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMetragem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMetragem.Location = New System.Drawing.Point(129, 265)
        Me.lblMetragem.Name = "lblMetragem"
        Me.lblMetragem.Size = New System.Drawing.Size(55, 13)
        Me.lblMetragem.TabIndex = 260
        Me.lblMetragem.Text = "Metragem"
        Me.lblMetragem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmbiente
        '
        Me.txtAmbiente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtAmbiente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtAmbiente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtAmbiente.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmbiente.ForeColor = System.Drawing.Color.Navy
        Me.txtAmbiente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtAmbiente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAmbiente.Location = New System.Drawing.Point(8, 281)
        Me.txtAmbiente.MaxLength = 50
        Me.txtAmbiente.MostrarMensagem = True
        Me.txtAmbiente.Name = "txtAmbiente"
        Me.txtAmbiente.Size = New System.Drawing.Size(104, 20)
        Me.txtAmbiente.TabIndex = 7
        Me.txtAmbiente.Text = "SHOPPING"
        '
        'lblAmbiente
        '
        Me.lblAmbiente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmbiente.Location = New System.Drawing.Point(8, 265)
        Me.lblAmbiente.Name = "lblAmbiente"
        Me.lblAmbiente.Size = New System.Drawing.Size(56, 12)
        Me.lblAmbiente.TabIndex = 258
        Me.lblAmbiente.Text = "Ambiente"
        Me.lblAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVencimentoContrato
        '
        Me.txtVencimentoContrato.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVencimentoContrato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtVencimentoContrato.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtVencimentoContrato.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtVencimentoContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVencimentoContrato.ForeColor = System.Drawing.Color.Navy
        Me.txtVencimentoContrato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtVencimentoContrato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtVencimentoContrato.Location = New System.Drawing.Point(104, 321)
        Me.txtVencimentoContrato.MaxLength = 100
        Me.txtVencimentoContrato.MostrarMensagem = True
        Me.txtVencimentoContrato.Name = "txtVencimentoContrato"
        Me.txtVencimentoContrato.Size = New System.Drawing.Size(80, 20)
        Me.txtVencimentoContrato.TabIndex = 10
        Me.txtVencimentoContrato.Text = "10/10/2010"
        Me.txtVencimentoContrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "Razão Social"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRazaoSocial
        '
        Me.txtRazaoSocial.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtRazaoSocial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtRazaoSocial.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtRazaoSocial.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtRazaoSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.ForeColor = System.Drawing.Color.Navy
        Me.txtRazaoSocial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtRazaoSocial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtRazaoSocial.Location = New System.Drawing.Point(8, 40)
        Me.txtRazaoSocial.MaxLength = 50
        Me.txtRazaoSocial.MostrarMensagem = True
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Size = New System.Drawing.Size(176, 20)
        Me.txtRazaoSocial.TabIndex = 0
        Me.txtRazaoSocial.Text = "EMPRESA EXEMPLO LTDA"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 345)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 12)
        Me.Label5.TabIndex = 265
        Me.Label5.Text = "CRT"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCRT
        '
        Me.cbCRT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCRT.ForeColor = System.Drawing.Color.Navy
        Me.cbCRT.Location = New System.Drawing.Point(8, 361)
        Me.cbCRT.MaxLength = 2
        Me.cbCRT.Name = "cbCRT"
        Me.cbCRT.Size = New System.Drawing.Size(176, 22)
        Me.cbCRT.TabIndex = 11
        '
        'txtTaxaFranquia
        '
        Me.txtTaxaFranquia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaFranquia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtTaxaFranquia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaFranquia.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtTaxaFranquia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaFranquia.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaFranquia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtTaxaFranquia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTaxaFranquia.Location = New System.Drawing.Point(8, 441)
        Me.txtTaxaFranquia.MaxLength = 8
        Me.txtTaxaFranquia.MostrarMensagem = True
        Me.txtTaxaFranquia.Name = "txtTaxaFranquia"
        Me.txtTaxaFranquia.Size = New System.Drawing.Size(80, 20)
        Me.txtTaxaFranquia.TabIndex = 12
        Me.txtTaxaFranquia.Text = "10,00"
        Me.txtTaxaFranquia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTaxaPropaganda
        '
        Me.lblTaxaPropaganda.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaPropaganda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaPropaganda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaPropaganda.Location = New System.Drawing.Point(104, 425)
        Me.lblTaxaPropaganda.Name = "lblTaxaPropaganda"
        Me.lblTaxaPropaganda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaxaPropaganda.Size = New System.Drawing.Size(88, 13)
        Me.lblTaxaPropaganda.TabIndex = 255
        Me.lblTaxaPropaganda.Text = "Tx Propaganda"
        Me.lblTaxaPropaganda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTaxaFranquia
        '
        Me.lblTaxaFranquia.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaFranquia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaFranquia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaFranquia.Location = New System.Drawing.Point(8, 425)
        Me.lblTaxaFranquia.Name = "lblTaxaFranquia"
        Me.lblTaxaFranquia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaxaFranquia.Size = New System.Drawing.Size(72, 13)
        Me.lblTaxaFranquia.TabIndex = 253
        Me.lblTaxaFranquia.Text = "Tx. Franquia"
        Me.lblTaxaFranquia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaPropaganda
        '
        Me.txtTaxaPropaganda.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaPropaganda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Navy
        Me.txtTaxaPropaganda.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaPropaganda.Foco = Controles.TextoNumerico.TipoGotFocus.MudarCorGotFocus
        Me.txtTaxaPropaganda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaPropaganda.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaPropaganda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtTaxaPropaganda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTaxaPropaganda.Location = New System.Drawing.Point(104, 441)
        Me.txtTaxaPropaganda.MaxLength = 8
        Me.txtTaxaPropaganda.MostrarMensagem = True
        Me.txtTaxaPropaganda.Name = "txtTaxaPropaganda"
        Me.txtTaxaPropaganda.Size = New System.Drawing.Size(80, 20)
        Me.txtTaxaPropaganda.TabIndex = 13
        Me.txtTaxaPropaganda.Text = "25,00"
        Me.txtTaxaPropaganda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuApagarTodosSubgrupos)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnMenuApagarTodosSubgrupos
        '
        Me.btnMenuApagarTodosSubgrupos.Caption = "Apagar Todos os Subgrupos"
        Me.btnMenuApagarTodosSubgrupos.Id = 30
        Me.btnMenuApagarTodosSubgrupos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuApagarTodosSubgrupos.Name = "btnMenuApagarTodosSubgrupos"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.btnMenuApagarTodosSubgrupos})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 31
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnAnterior
        '
        Me.btnAnterior.Caption = "&Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 3
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnProximo
        '
        Me.btnProximo.Caption = "&Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 1
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(794, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 583)
        Me.barDockControlBottom.Size = New System.Drawing.Size(794, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 546)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(794, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 546)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 565)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(813, 22)
        Me.lblRodaPe.TabIndex = 494
        Me.lblRodaPe.Text = " F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Fo" & _
    "co Busca   "
        '
        'FRM_Cadastro_Lojas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 583)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Lojas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cadastro de Lojas ::"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkCentral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelDebitoAutomatico.ResumeLayout(False)
        Me.OutlookPanelDebitoAutomatico.PerformLayout()
        Me.OutlookPanelNFe.ResumeLayout(False)
        Me.OutlookPanelNFe.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.OutlookPanelAdicionais.ResumeLayout(False)
        Me.OutlookPanelAdicionais.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
