Partial Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Visualiza_Cupons))
        Me.ColCancelado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCupom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaLocal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataHora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaOperador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCOO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNFechamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeClienteBalcao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaRG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCPFouCNPJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaLjCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNumeroBNF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSerieBNF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubSerieBNF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GuidNFe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNumNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStatusNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColChaveAcessoNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNumSerieNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProtocoloSefazNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigoStatusNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColMotivoRejeicaoNFCe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCPFConsumidor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaGuidVenda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaChaveCFe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeIntegracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCodigoExterno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPagoOnline = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQtde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaObs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataHoraVenda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTerminal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTributo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColImposto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtRG = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNome = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.txtCPF = New Controles.TextoNumerico()
        Me.lblCPF = New System.Windows.Forms.Label()
        Me.txtCupom = New Controles.TextoNumerico()
        Me.lblNCupom = New System.Windows.Forms.Label()
        Me.txtCaixa = New Controles.TextoNumerico()
        Me.lblNCaixa = New System.Windows.Forms.Label()
        Me.txtDataCaixa = New Controles.TextoNumerico()
        Me.lblDataCaixa = New System.Windows.Forms.Label()
        Me.txtMesaPesquisa = New Controles.TextoNumerico()
        Me.lblMesaPesquisa = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StiOutlookBarInfos = New Stimulsoft.Controls.StiOutlookBar()
        Me.opnPedidosOnline = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkPedidosOnlinePagoOnline = New Stimulsoft.Controls.StiCheckBox()
        Me.txtPedidosOnlineIntegracao = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPedidosOnlineCodigoExterno = New Controles.TextoNumerico()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.opnNFCe = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtNFCeProtocolo = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNFCeSerie = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNFCeNumeroNota = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNFCeStatus = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNFCeMotivoRejeicao = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNFCeChaveAcesso = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.opnNFe = New Stimulsoft.Controls.StiOutlookPanel()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtChave = New Controles.TextoNumerico()
        Me.lclChave = New System.Windows.Forms.Label()
        Me.txtProtocolo = New Controles.TextoNumerico()
        Me.lclProtocolo = New System.Windows.Forms.Label()
        Me.opnCliente = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtRgCliente = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtCodigoCliente = New Controles.TextoNumerico()
        Me.lblCodigoCliente = New System.Windows.Forms.Label()
        Me.txtNomeCliente = New Controles.TextoNumerico()
        Me.lblNomeCliente = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.opnAgrupamento = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lstAgrupamento = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.opnComissao = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lstComissao = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.opnPagamento = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lstPagamento = New System.Windows.Forms.ListView()
        Me.ColunaForma = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaIgual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaValorForma = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.opnAdicional = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtValidadorDesconto = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPessoas = New Controles.TextoNumerico()
        Me.lblNPessoas = New System.Windows.Forms.Label()
        Me.txtMesa = New Controles.TextoNumerico()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.txtDesconto = New Controles.TextoNumerico()
        Me.lblDesconto = New System.Windows.Forms.Label()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEliminaCupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRestauraMesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirExtratoSatSelecionado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.chkSeleciona = New System.Windows.Forms.CheckBox()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl()
        Me.SAT = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfos.SuspendLayout()
        Me.opnPedidosOnline.SuspendLayout()
        Me.opnNFCe.SuspendLayout()
        Me.opnNFe.SuspendLayout()
        Me.opnCliente.SuspendLayout()
        Me.opnAgrupamento.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.opnComissao.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.opnPagamento.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.opnAdicional.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColCancelado
        '
        Me.ColCancelado.Caption = "Cancelado"
        Me.ColCancelado.FieldName = "Cancelado"
        Me.ColCancelado.Name = "ColCancelado"
        Me.ColCancelado.OptionsColumn.AllowEdit = False
        Me.ColCancelado.OptionsColumn.AllowFocus = False
        Me.ColCancelado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCancelado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCancelado.OptionsColumn.ReadOnly = True
        Me.ColCancelado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.SplitContainer1)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(551, 504)
        Me.PanelControl1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(10, 129)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridControl2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(529, 364)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 447
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(529, 250)
        Me.GridControl2.TabIndex = 2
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
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCupom, Me.ColunaMesa, Me.ColunaTotal, Me.ColunaCaixa, Me.ColunaLocal, Me.ColunaDataHora, Me.ColunaOperador, Me.ColunaCOO, Me.ColunaDataCaixa, Me.ColunaCliente, Me.ColunaNFechamento, Me.ColunaNome, Me.ColunaNomeClienteBalcao, Me.ColunaRG, Me.ColCPFouCNPJ, Me.ColunaLjCliente, Me.ColNumeroBNF, Me.ColSerieBNF, Me.ColSubSerieBNF, Me.ColCancelado, Me.NFCe, Me.GuidNFe, Me.ColNFD, Me.ColNumNFCe, Me.ColStatusNFCe, Me.ColChaveAcessoNFCe, Me.ColNumSerieNFCe, Me.ColProtocoloSefazNFCe, Me.ColCodigoStatusNFCe, Me.ColMotivoRejeicaoNFCe, Me.ColunaCPFConsumidor, Me.ColunaGuidVenda, Me.ColunaChaveCFe, Me.ColunaNomeIntegracao, Me.ColunaCodigoExterno, Me.ColunaPagoOnline, Me.SAT})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.ColCancelado
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = 1
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCupom, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColunaCupom
        '
        Me.ColunaCupom.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCupom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCupom.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCupom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCupom.Caption = "Cupom"
        Me.ColunaCupom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCupom.FieldName = "Nº Cupom"
        Me.ColunaCupom.Name = "ColunaCupom"
        Me.ColunaCupom.OptionsColumn.AllowEdit = False
        Me.ColunaCupom.OptionsColumn.AllowFocus = False
        Me.ColunaCupom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.ReadOnly = True
        Me.ColunaCupom.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaCupom.Visible = True
        Me.ColunaCupom.VisibleIndex = 0
        Me.ColunaCupom.Width = 85
        '
        'ColunaMesa
        '
        Me.ColunaMesa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMesa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMesa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMesa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMesa.Caption = "Mesa"
        Me.ColunaMesa.FieldName = "Mesa"
        Me.ColunaMesa.Name = "ColunaMesa"
        Me.ColunaMesa.OptionsColumn.AllowEdit = False
        Me.ColunaMesa.OptionsColumn.AllowFocus = False
        Me.ColunaMesa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMesa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMesa.OptionsColumn.ReadOnly = True
        Me.ColunaMesa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaMesa.Visible = True
        Me.ColunaMesa.VisibleIndex = 1
        Me.ColunaMesa.Width = 79
        '
        'ColunaTotal
        '
        Me.ColunaTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTotal.Caption = "Valor"
        Me.ColunaTotal.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotal.FieldName = "Total"
        Me.ColunaTotal.Name = "ColunaTotal"
        Me.ColunaTotal.OptionsColumn.AllowEdit = False
        Me.ColunaTotal.OptionsColumn.AllowFocus = False
        Me.ColunaTotal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.ReadOnly = True
        Me.ColunaTotal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaTotal.Visible = True
        Me.ColunaTotal.VisibleIndex = 2
        Me.ColunaTotal.Width = 89
        '
        'ColunaCaixa
        '
        Me.ColunaCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCaixa.Caption = "Caixa"
        Me.ColunaCaixa.FieldName = "Nº Caixa"
        Me.ColunaCaixa.Name = "ColunaCaixa"
        Me.ColunaCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaCaixa.Visible = True
        Me.ColunaCaixa.VisibleIndex = 3
        Me.ColunaCaixa.Width = 67
        '
        'ColunaLocal
        '
        Me.ColunaLocal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLocal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLocal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLocal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLocal.Caption = "Local"
        Me.ColunaLocal.FieldName = "Setor"
        Me.ColunaLocal.Name = "ColunaLocal"
        Me.ColunaLocal.OptionsColumn.AllowEdit = False
        Me.ColunaLocal.OptionsColumn.AllowFocus = False
        Me.ColunaLocal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLocal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLocal.OptionsColumn.ReadOnly = True
        Me.ColunaLocal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaLocal.Visible = True
        Me.ColunaLocal.VisibleIndex = 4
        Me.ColunaLocal.Width = 82
        '
        'ColunaDataHora
        '
        Me.ColunaDataHora.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.Caption = "Dia e Hora"
        Me.ColunaDataHora.DisplayFormat.FormatString = "G"
        Me.ColunaDataHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataHora.FieldName = "Data Operação"
        Me.ColunaDataHora.Name = "ColunaDataHora"
        Me.ColunaDataHora.OptionsColumn.AllowEdit = False
        Me.ColunaDataHora.OptionsColumn.AllowFocus = False
        Me.ColunaDataHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.ReadOnly = True
        Me.ColunaDataHora.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaDataHora.Visible = True
        Me.ColunaDataHora.VisibleIndex = 5
        Me.ColunaDataHora.Width = 122
        '
        'ColunaOperador
        '
        Me.ColunaOperador.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaOperador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaOperador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaOperador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaOperador.Caption = "Operador"
        Me.ColunaOperador.FieldName = "Operador"
        Me.ColunaOperador.Name = "ColunaOperador"
        Me.ColunaOperador.OptionsColumn.AllowEdit = False
        Me.ColunaOperador.OptionsColumn.AllowFocus = False
        Me.ColunaOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.ReadOnly = True
        Me.ColunaOperador.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaOperador.Visible = True
        Me.ColunaOperador.VisibleIndex = 6
        Me.ColunaOperador.Width = 112
        '
        'ColunaCOO
        '
        Me.ColunaCOO.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.Caption = "COO"
        Me.ColunaCOO.FieldName = "COO"
        Me.ColunaCOO.Name = "ColunaCOO"
        Me.ColunaCOO.OptionsColumn.AllowEdit = False
        Me.ColunaCOO.OptionsColumn.AllowFocus = False
        Me.ColunaCOO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.ReadOnly = True
        Me.ColunaCOO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaCOO.Visible = True
        Me.ColunaCOO.VisibleIndex = 7
        Me.ColunaCOO.Width = 74
        '
        'ColunaDataCaixa
        '
        Me.ColunaDataCaixa.Caption = "Data Caixa"
        Me.ColunaDataCaixa.DisplayFormat.FormatString = "G"
        Me.ColunaDataCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataCaixa.FieldName = "Data Caixa"
        Me.ColunaDataCaixa.Name = "ColunaDataCaixa"
        Me.ColunaDataCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaDataCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaDataCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaDataCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColunaCliente
        '
        Me.ColunaCliente.Caption = "Código Cliente"
        Me.ColunaCliente.FieldName = "Código Cliente"
        Me.ColunaCliente.Name = "ColunaCliente"
        Me.ColunaCliente.OptionsColumn.AllowEdit = False
        Me.ColunaCliente.OptionsColumn.AllowFocus = False
        Me.ColunaCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCliente.OptionsColumn.ReadOnly = True
        Me.ColunaCliente.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColunaNFechamento
        '
        Me.ColunaNFechamento.Caption = "Nº Fechamento"
        Me.ColunaNFechamento.FieldName = "Nº Fechamento"
        Me.ColunaNFechamento.Name = "ColunaNFechamento"
        Me.ColunaNFechamento.OptionsColumn.AllowEdit = False
        Me.ColunaNFechamento.OptionsColumn.AllowFocus = False
        Me.ColunaNFechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNFechamento.OptionsColumn.ReadOnly = True
        Me.ColunaNFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColunaNome
        '
        Me.ColunaNome.Caption = "Cliente"
        Me.ColunaNome.FieldName = "Nome Cliente"
        Me.ColunaNome.Name = "ColunaNome"
        Me.ColunaNome.OptionsColumn.AllowEdit = False
        Me.ColunaNome.OptionsColumn.AllowFocus = False
        Me.ColunaNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNome.OptionsColumn.ReadOnly = True
        Me.ColunaNome.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaNome.Visible = True
        Me.ColunaNome.VisibleIndex = 9
        Me.ColunaNome.Width = 167
        '
        'ColunaNomeClienteBalcao
        '
        Me.ColunaNomeClienteBalcao.Caption = "Cliente Balcão"
        Me.ColunaNomeClienteBalcao.FieldName = "nome_cliente_balcao"
        Me.ColunaNomeClienteBalcao.Name = "ColunaNomeClienteBalcao"
        Me.ColunaNomeClienteBalcao.OptionsColumn.AllowEdit = False
        Me.ColunaNomeClienteBalcao.OptionsColumn.AllowFocus = False
        Me.ColunaNomeClienteBalcao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeClienteBalcao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeClienteBalcao.OptionsColumn.ReadOnly = True
        Me.ColunaNomeClienteBalcao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaNomeClienteBalcao.Visible = True
        Me.ColunaNomeClienteBalcao.VisibleIndex = 8
        Me.ColunaNomeClienteBalcao.Width = 167
        '
        'ColunaRG
        '
        Me.ColunaRG.Caption = "RG"
        Me.ColunaRG.FieldName = "RG"
        Me.ColunaRG.Name = "ColunaRG"
        Me.ColunaRG.OptionsColumn.AllowEdit = False
        Me.ColunaRG.OptionsColumn.AllowFocus = False
        Me.ColunaRG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.ReadOnly = True
        Me.ColunaRG.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaRG.Visible = True
        Me.ColunaRG.VisibleIndex = 11
        Me.ColunaRG.Width = 94
        '
        'ColCPFouCNPJ
        '
        Me.ColCPFouCNPJ.Caption = "CPF ou CNPJ"
        Me.ColCPFouCNPJ.FieldName = "CPF ou CNPJ Consumidor"
        Me.ColCPFouCNPJ.Name = "ColCPFouCNPJ"
        Me.ColCPFouCNPJ.OptionsColumn.AllowEdit = False
        Me.ColCPFouCNPJ.OptionsColumn.AllowFocus = False
        Me.ColCPFouCNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCPFouCNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCPFouCNPJ.OptionsColumn.ReadOnly = True
        Me.ColCPFouCNPJ.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCPFouCNPJ.Visible = True
        Me.ColCPFouCNPJ.VisibleIndex = 10
        Me.ColCPFouCNPJ.Width = 124
        '
        'ColunaLjCliente
        '
        Me.ColunaLjCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLjCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLjCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLjCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLjCliente.Caption = "Lj Cliente"
        Me.ColunaLjCliente.FieldName = "Loja Cliente"
        Me.ColunaLjCliente.Name = "ColunaLjCliente"
        Me.ColunaLjCliente.OptionsColumn.AllowEdit = False
        Me.ColunaLjCliente.OptionsColumn.AllowFocus = False
        Me.ColunaLjCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLjCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLjCliente.OptionsColumn.ReadOnly = True
        Me.ColunaLjCliente.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColNumeroBNF
        '
        Me.ColNumeroBNF.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumeroBNF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumeroBNF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNumeroBNF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumeroBNF.Caption = "Nº de ordem"
        Me.ColNumeroBNF.FieldName = "Ordem Nota Fiscal"
        Me.ColNumeroBNF.Name = "ColNumeroBNF"
        Me.ColNumeroBNF.OptionsColumn.AllowEdit = False
        Me.ColNumeroBNF.OptionsColumn.AllowFocus = False
        Me.ColNumeroBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumeroBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumeroBNF.OptionsColumn.ReadOnly = True
        Me.ColNumeroBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColNumeroBNF.Visible = True
        Me.ColNumeroBNF.VisibleIndex = 12
        Me.ColNumeroBNF.Width = 90
        '
        'ColSerieBNF
        '
        Me.ColSerieBNF.Caption = "Serie"
        Me.ColSerieBNF.FieldName = "Serie Nota Fiscal"
        Me.ColSerieBNF.Name = "ColSerieBNF"
        Me.ColSerieBNF.OptionsColumn.AllowEdit = False
        Me.ColSerieBNF.OptionsColumn.AllowFocus = False
        Me.ColSerieBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSerieBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSerieBNF.OptionsColumn.ReadOnly = True
        Me.ColSerieBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSerieBNF.Visible = True
        Me.ColSerieBNF.VisibleIndex = 13
        Me.ColSerieBNF.Width = 62
        '
        'ColSubSerieBNF
        '
        Me.ColSubSerieBNF.Caption = "Subserie"
        Me.ColSubSerieBNF.FieldName = "Subserie Nota Fiscal"
        Me.ColSubSerieBNF.Name = "ColSubSerieBNF"
        Me.ColSubSerieBNF.OptionsColumn.AllowEdit = False
        Me.ColSubSerieBNF.OptionsColumn.AllowFocus = False
        Me.ColSubSerieBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubSerieBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubSerieBNF.OptionsColumn.ReadOnly = True
        Me.ColSubSerieBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSubSerieBNF.Visible = True
        Me.ColSubSerieBNF.VisibleIndex = 14
        '
        'NFCe
        '
        Me.NFCe.Caption = "NFCe"
        Me.NFCe.FieldName = "NFCe"
        Me.NFCe.Name = "NFCe"
        Me.NFCe.OptionsColumn.AllowEdit = False
        Me.NFCe.OptionsColumn.AllowFocus = False
        Me.NFCe.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.NFCe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.NFCe.OptionsColumn.ReadOnly = True
        Me.NFCe.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'GuidNFe
        '
        Me.GuidNFe.Caption = "GuidNFe"
        Me.GuidNFe.FieldName = "GuidNFe"
        Me.GuidNFe.Name = "GuidNFe"
        Me.GuidNFe.OptionsColumn.AllowEdit = False
        Me.GuidNFe.OptionsColumn.AllowFocus = False
        Me.GuidNFe.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GuidNFe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GuidNFe.OptionsColumn.ReadOnly = True
        Me.GuidNFe.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColNFD
        '
        Me.ColNFD.AppearanceCell.Options.UseTextOptions = True
        Me.ColNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNFD.Caption = "PED"
        Me.ColNFD.FieldName = "Nº NFD"
        Me.ColNFD.Name = "ColNFD"
        Me.ColNFD.OptionsColumn.AllowEdit = False
        Me.ColNFD.OptionsColumn.AllowFocus = False
        Me.ColNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNFD.OptionsColumn.ReadOnly = True
        Me.ColNFD.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColNFD.Visible = True
        Me.ColNFD.VisibleIndex = 15
        '
        'ColNumNFCe
        '
        Me.ColNumNFCe.Caption = "NFC-e"
        Me.ColNumNFCe.FieldName = "NumNFCe"
        Me.ColNumNFCe.Name = "ColNumNFCe"
        Me.ColNumNFCe.OptionsColumn.AllowEdit = False
        Me.ColNumNFCe.OptionsColumn.AllowFocus = False
        Me.ColNumNFCe.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumNFCe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumNFCe.OptionsColumn.ReadOnly = True
        Me.ColNumNFCe.Visible = True
        Me.ColNumNFCe.VisibleIndex = 16
        '
        'ColStatusNFCe
        '
        Me.ColStatusNFCe.Caption = "Status NFC-e"
        Me.ColStatusNFCe.FieldName = "StatusNFCe"
        Me.ColStatusNFCe.Name = "ColStatusNFCe"
        Me.ColStatusNFCe.OptionsColumn.AllowEdit = False
        Me.ColStatusNFCe.OptionsColumn.AllowFocus = False
        Me.ColStatusNFCe.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColStatusNFCe.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColStatusNFCe.OptionsColumn.ReadOnly = True
        Me.ColStatusNFCe.Visible = True
        Me.ColStatusNFCe.VisibleIndex = 17
        Me.ColStatusNFCe.Width = 166
        '
        'ColChaveAcessoNFCe
        '
        Me.ColChaveAcessoNFCe.Caption = "GridColumn1"
        Me.ColChaveAcessoNFCe.FieldName = "chave_nfe"
        Me.ColChaveAcessoNFCe.Name = "ColChaveAcessoNFCe"
        '
        'ColNumSerieNFCe
        '
        Me.ColNumSerieNFCe.Caption = "GridColumn2"
        Me.ColNumSerieNFCe.FieldName = "Num_Serie_NF"
        Me.ColNumSerieNFCe.Name = "ColNumSerieNFCe"
        '
        'ColProtocoloSefazNFCe
        '
        Me.ColProtocoloSefazNFCe.Caption = "GridColumn3"
        Me.ColProtocoloSefazNFCe.FieldName = "ProtocoloSefaz"
        Me.ColProtocoloSefazNFCe.Name = "ColProtocoloSefazNFCe"
        '
        'ColCodigoStatusNFCe
        '
        Me.ColCodigoStatusNFCe.Caption = "CodigoStatusNFCe"
        Me.ColCodigoStatusNFCe.FieldName = "CodigoStatusNFCe"
        Me.ColCodigoStatusNFCe.Name = "ColCodigoStatusNFCe"
        '
        'ColMotivoRejeicaoNFCe
        '
        Me.ColMotivoRejeicaoNFCe.Caption = "MotivoRejeicaoNFCe"
        Me.ColMotivoRejeicaoNFCe.FieldName = "MotivoRejeicaoNFCe"
        Me.ColMotivoRejeicaoNFCe.Name = "ColMotivoRejeicaoNFCe"
        '
        'ColunaCPFConsumidor
        '
        Me.ColunaCPFConsumidor.Caption = "CPFConsumidor"
        Me.ColunaCPFConsumidor.FieldName = "CPFConsumidor"
        Me.ColunaCPFConsumidor.Name = "ColunaCPFConsumidor"
        '
        'ColunaGuidVenda
        '
        Me.ColunaGuidVenda.Caption = "GuidVenda"
        Me.ColunaGuidVenda.FieldName = "GuidVenda"
        Me.ColunaGuidVenda.Name = "ColunaGuidVenda"
        '
        'ColunaChaveCFe
        '
        Me.ColunaChaveCFe.Caption = "ColunaChaveCFe"
        Me.ColunaChaveCFe.FieldName = "ChaveCFe"
        Me.ColunaChaveCFe.Name = "ColunaChaveCFe"
        '
        'ColunaNomeIntegracao
        '
        Me.ColunaNomeIntegracao.Caption = "NomeIntegracao"
        Me.ColunaNomeIntegracao.FieldName = "NomeIntegracao"
        Me.ColunaNomeIntegracao.Name = "ColunaNomeIntegracao"
        '
        'ColunaCodigoExterno
        '
        Me.ColunaCodigoExterno.Caption = "CodigoExterno"
        Me.ColunaCodigoExterno.FieldName = "CodigoExterno"
        Me.ColunaCodigoExterno.Name = "ColunaCodigoExterno"
        '
        'ColunaPagoOnline
        '
        Me.ColunaPagoOnline.Caption = "PagoOnline"
        Me.ColunaPagoOnline.FieldName = "PagoOnline"
        Me.ColunaPagoOnline.Name = "ColunaPagoOnline"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(529, 110)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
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
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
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
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaValor, Me.ColunaItem, Me.ColunaObs, Me.ColunaDataHoraVenda, Me.ColunaAtendente, Me.ColunaTerminal, Me.ColTributo, Me.ColImposto})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Codigo"
        Me.ColunaCodigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 86
        '
        'ColunaProduto
        '
        Me.ColunaProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 165
        '
        'ColunaQtde
        '
        Me.ColunaQtde.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQtde.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQtde.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaQtde.Caption = "Qtde"
        Me.ColunaQtde.FieldName = "Quantidade"
        Me.ColunaQtde.Name = "ColunaQtde"
        Me.ColunaQtde.OptionsColumn.AllowEdit = False
        Me.ColunaQtde.OptionsColumn.AllowFocus = False
        Me.ColunaQtde.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde.OptionsColumn.ReadOnly = True
        Me.ColunaQtde.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQtde.OptionsFilter.AllowFilter = False
        Me.ColunaQtde.Visible = True
        Me.ColunaQtde.VisibleIndex = 2
        Me.ColunaQtde.Width = 71
        '
        'ColunaValor
        '
        Me.ColunaValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaValor.Caption = "Valor"
        Me.ColunaValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValor.FieldName = "Valor"
        Me.ColunaValor.Name = "ColunaValor"
        Me.ColunaValor.OptionsColumn.AllowEdit = False
        Me.ColunaValor.OptionsColumn.AllowFocus = False
        Me.ColunaValor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValor.OptionsColumn.ReadOnly = True
        Me.ColunaValor.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValor.OptionsFilter.AllowFilter = False
        Me.ColunaValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.ColunaValor.Visible = True
        Me.ColunaValor.VisibleIndex = 3
        Me.ColunaValor.Width = 86
        '
        'ColunaItem
        '
        Me.ColunaItem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaItem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.Caption = "Item"
        Me.ColunaItem.FieldName = "Contador Inteiros"
        Me.ColunaItem.Name = "ColunaItem"
        Me.ColunaItem.OptionsColumn.AllowEdit = False
        Me.ColunaItem.OptionsColumn.AllowFocus = False
        Me.ColunaItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.ReadOnly = True
        Me.ColunaItem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaItem.OptionsFilter.AllowFilter = False
        Me.ColunaItem.Visible = True
        Me.ColunaItem.VisibleIndex = 4
        Me.ColunaItem.Width = 63
        '
        'ColunaObs
        '
        Me.ColunaObs.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaObs.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaObs.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaObs.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaObs.Caption = "Observacao"
        Me.ColunaObs.FieldName = "Observação"
        Me.ColunaObs.Name = "ColunaObs"
        Me.ColunaObs.OptionsColumn.AllowEdit = False
        Me.ColunaObs.OptionsColumn.AllowFocus = False
        Me.ColunaObs.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaObs.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaObs.OptionsColumn.ReadOnly = True
        Me.ColunaObs.OptionsFilter.AllowAutoFilter = False
        Me.ColunaObs.OptionsFilter.AllowFilter = False
        Me.ColunaObs.Visible = True
        Me.ColunaObs.VisibleIndex = 8
        Me.ColunaObs.Width = 113
        '
        'ColunaDataHoraVenda
        '
        Me.ColunaDataHoraVenda.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHoraVenda.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraVenda.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHoraVenda.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraVenda.Caption = "Dia e Hora"
        Me.ColunaDataHoraVenda.DisplayFormat.FormatString = "G"
        Me.ColunaDataHoraVenda.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataHoraVenda.FieldName = "Data/Hora Venda"
        Me.ColunaDataHoraVenda.Name = "ColunaDataHoraVenda"
        Me.ColunaDataHoraVenda.OptionsColumn.AllowEdit = False
        Me.ColunaDataHoraVenda.OptionsColumn.AllowFocus = False
        Me.ColunaDataHoraVenda.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHoraVenda.OptionsColumn.ReadOnly = True
        Me.ColunaDataHoraVenda.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDataHoraVenda.OptionsFilter.AllowFilter = False
        Me.ColunaDataHoraVenda.Visible = True
        Me.ColunaDataHoraVenda.VisibleIndex = 5
        Me.ColunaDataHoraVenda.Width = 146
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Atendente"
        Me.ColunaAtendente.FieldName = "Atendente"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowFocus = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Visible = True
        Me.ColunaAtendente.VisibleIndex = 6
        Me.ColunaAtendente.Width = 113
        '
        'ColunaTerminal
        '
        Me.ColunaTerminal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTerminal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTerminal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTerminal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTerminal.Caption = "Terminal"
        Me.ColunaTerminal.FieldName = "Nº Terminal"
        Me.ColunaTerminal.Name = "ColunaTerminal"
        Me.ColunaTerminal.OptionsColumn.AllowEdit = False
        Me.ColunaTerminal.OptionsColumn.AllowFocus = False
        Me.ColunaTerminal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTerminal.OptionsColumn.ReadOnly = True
        Me.ColunaTerminal.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTerminal.OptionsFilter.AllowFilter = False
        Me.ColunaTerminal.Visible = True
        Me.ColunaTerminal.VisibleIndex = 7
        '
        'ColTributo
        '
        Me.ColTributo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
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
        Me.ColTributo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColTributo.Visible = True
        Me.ColTributo.VisibleIndex = 9
        '
        'ColImposto
        '
        Me.ColImposto.AppearanceCell.Options.UseTextOptions = True
        Me.ColImposto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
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
        Me.ColImposto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColImposto.Visible = True
        Me.ColImposto.VisibleIndex = 10
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtRG)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtCNPJ)
        Me.GroupBox2.Controls.Add(Me.lblCNPJ)
        Me.GroupBox2.Controls.Add(Me.txtCPF)
        Me.GroupBox2.Controls.Add(Me.lblCPF)
        Me.GroupBox2.Controls.Add(Me.txtCupom)
        Me.GroupBox2.Controls.Add(Me.lblNCupom)
        Me.GroupBox2.Controls.Add(Me.txtCaixa)
        Me.GroupBox2.Controls.Add(Me.lblNCaixa)
        Me.GroupBox2.Controls.Add(Me.txtDataCaixa)
        Me.GroupBox2.Controls.Add(Me.lblDataCaixa)
        Me.GroupBox2.Controls.Add(Me.txtMesaPesquisa)
        Me.GroupBox2.Controls.Add(Me.lblMesaPesquisa)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(535, 112)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'txtRG
        '
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.BackColor = System.Drawing.Color.White
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtRG.Location = New System.Drawing.Point(335, 80)
        Me.txtRG.MaxLength = 50
        Me.txtRG.MostrarMensagem = True
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(194, 21)
        Me.txtRG.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(303, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 239
        Me.Label1.Text = "RG"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtNome.Location = New System.Drawing.Point(34, 80)
        Me.txtNome.MaxLength = 50
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(232, 21)
        Me.txtNome.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(1, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 238
        Me.Label2.Text = "Nome"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtCNPJ.Location = New System.Drawing.Point(335, 48)
        Me.txtCNPJ.MaxLength = 18
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(194, 21)
        Me.txtCNPJ.TabIndex = 5
        '
        'lblCNPJ
        '
        Me.lblCNPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(295, 48)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(72, 20)
        Me.lblCNPJ.TabIndex = 235
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtCPF.Location = New System.Drawing.Point(34, 47)
        Me.txtCPF.MaxLength = 14
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(232, 21)
        Me.txtCPF.TabIndex = 4
        '
        'lblCPF
        '
        Me.lblCPF.BackColor = System.Drawing.Color.Transparent
        Me.lblCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF.Location = New System.Drawing.Point(1, 49)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.Size = New System.Drawing.Size(72, 20)
        Me.lblCPF.TabIndex = 233
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCupom
        '
        Me.txtCupom.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCupom.BackColor = System.Drawing.Color.White
        Me.txtCupom.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtCupom.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCupom.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtCupom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCupom.ForeColor = System.Drawing.Color.Navy
        Me.txtCupom.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtCupom.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtCupom.Location = New System.Drawing.Point(335, 17)
        Me.txtCupom.MaxLength = 8
        Me.txtCupom.MostrarMensagem = True
        Me.txtCupom.Name = "txtCupom"
        Me.txtCupom.Size = New System.Drawing.Size(88, 21)
        Me.txtCupom.TabIndex = 2
        '
        'lblNCupom
        '
        Me.lblNCupom.BackColor = System.Drawing.Color.Transparent
        Me.lblNCupom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCupom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNCupom.Location = New System.Drawing.Point(271, 18)
        Me.lblNCupom.Name = "lblNCupom"
        Me.lblNCupom.Size = New System.Drawing.Size(72, 20)
        Me.lblNCupom.TabIndex = 229
        Me.lblNCupom.Text = "Nº Cupom"
        Me.lblNCupom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCaixa
        '
        Me.txtCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.BackColor = System.Drawing.Color.White
        Me.txtCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtCaixa.Location = New System.Drawing.Point(194, 18)
        Me.txtCaixa.MaxLength = 2
        Me.txtCaixa.MostrarMensagem = True
        Me.txtCaixa.Name = "txtCaixa"
        Me.txtCaixa.Size = New System.Drawing.Size(72, 21)
        Me.txtCaixa.TabIndex = 1
        '
        'lblNCaixa
        '
        Me.lblNCaixa.BackColor = System.Drawing.Color.Transparent
        Me.lblNCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCaixa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNCaixa.Location = New System.Drawing.Point(134, 18)
        Me.lblNCaixa.Name = "lblNCaixa"
        Me.lblNCaixa.Size = New System.Drawing.Size(72, 20)
        Me.lblNCaixa.TabIndex = 227
        Me.lblNCaixa.Text = "Nº Caixa"
        Me.lblNCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataCaixa
        '
        Me.txtDataCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCaixa.BackColor = System.Drawing.Color.White
        Me.txtDataCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtDataCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtDataCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtDataCaixa.Location = New System.Drawing.Point(34, 17)
        Me.txtDataCaixa.MaxLength = 10
        Me.txtDataCaixa.MostrarMensagem = True
        Me.txtDataCaixa.Name = "txtDataCaixa"
        Me.txtDataCaixa.Size = New System.Drawing.Size(88, 21)
        Me.txtDataCaixa.TabIndex = 0
        Me.txtDataCaixa.Text = "10/10/2008"
        Me.txtDataCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataCaixa
        '
        Me.lblDataCaixa.BackColor = System.Drawing.Color.Transparent
        Me.lblDataCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataCaixa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataCaixa.Location = New System.Drawing.Point(1, 18)
        Me.lblDataCaixa.Name = "lblDataCaixa"
        Me.lblDataCaixa.Size = New System.Drawing.Size(72, 20)
        Me.lblDataCaixa.TabIndex = 225
        Me.lblDataCaixa.Text = "Dia"
        Me.lblDataCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesaPesquisa
        '
        Me.txtMesaPesquisa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPesquisa.BackColor = System.Drawing.Color.White
        Me.txtMesaPesquisa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtMesaPesquisa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPesquisa.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtMesaPesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesaPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.txtMesaPesquisa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtMesaPesquisa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtMesaPesquisa.Location = New System.Drawing.Point(479, 17)
        Me.txtMesaPesquisa.MaxLength = 14
        Me.txtMesaPesquisa.MostrarMensagem = True
        Me.txtMesaPesquisa.Name = "txtMesaPesquisa"
        Me.txtMesaPesquisa.Size = New System.Drawing.Size(50, 21)
        Me.txtMesaPesquisa.TabIndex = 3
        '
        'lblMesaPesquisa
        '
        Me.lblMesaPesquisa.BackColor = System.Drawing.Color.Transparent
        Me.lblMesaPesquisa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaPesquisa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMesaPesquisa.Location = New System.Drawing.Point(429, 19)
        Me.lblMesaPesquisa.Name = "lblMesaPesquisa"
        Me.lblMesaPesquisa.Size = New System.Drawing.Size(72, 20)
        Me.lblMesaPesquisa.TabIndex = 231
        Me.lblMesaPesquisa.Text = "Nº Mesa"
        Me.lblMesaPesquisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(424, 424)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'StiOutlookBarInfos
        '
        Me.StiOutlookBarInfos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfos.AutoScroll = True
        Me.StiOutlookBarInfos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfos.Controls.Add(Me.opnPedidosOnline)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnNFCe)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnNFe)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnCliente)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnAgrupamento)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnComissao)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnPagamento)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnAdicional)
        Me.StiOutlookBarInfos.Location = New System.Drawing.Point(568, 40)
        Me.StiOutlookBarInfos.Name = "StiOutlookBarInfos"
        Me.StiOutlookBarInfos.Size = New System.Drawing.Size(216, 503)
        Me.StiOutlookBarInfos.TabIndex = 0
        '
        'opnPedidosOnline
        '
        Me.opnPedidosOnline.Collapsed = True
        Me.opnPedidosOnline.Controls.Add(Me.chkPedidosOnlinePagoOnline)
        Me.opnPedidosOnline.Controls.Add(Me.txtPedidosOnlineIntegracao)
        Me.opnPedidosOnline.Controls.Add(Me.Label12)
        Me.opnPedidosOnline.Controls.Add(Me.txtPedidosOnlineCodigoExterno)
        Me.opnPedidosOnline.Controls.Add(Me.Label13)
        Me.opnPedidosOnline.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnPedidosOnline.Location = New System.Drawing.Point(0, 452)
        Me.opnPedidosOnline.Name = "opnPedidosOnline"
        Me.opnPedidosOnline.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.opnPedidosOnline.Size = New System.Drawing.Size(197, 150)
        Me.opnPedidosOnline.TabIndex = 8
        Me.opnPedidosOnline.Text = "Pedidos Online"
        '
        'chkPedidosOnlinePagoOnline
        '
        Me.chkPedidosOnlinePagoOnline.BackColor = System.Drawing.Color.Transparent
        Me.chkPedidosOnlinePagoOnline.Enabled = False
        Me.chkPedidosOnlinePagoOnline.ForeColor = System.Drawing.Color.Navy
        Me.chkPedidosOnlinePagoOnline.Image = Nothing
        Me.chkPedidosOnlinePagoOnline.Location = New System.Drawing.Point(5, 116)
        Me.chkPedidosOnlinePagoOnline.Name = "chkPedidosOnlinePagoOnline"
        Me.chkPedidosOnlinePagoOnline.Size = New System.Drawing.Size(135, 24)
        Me.chkPedidosOnlinePagoOnline.TabIndex = 273
        Me.chkPedidosOnlinePagoOnline.Text = "Pago Online"
        Me.chkPedidosOnlinePagoOnline.UseVisualStyleBackColor = False
        '
        'txtPedidosOnlineIntegracao
        '
        Me.txtPedidosOnlineIntegracao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPedidosOnlineIntegracao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPedidosOnlineIntegracao.BackColor = System.Drawing.Color.White
        Me.txtPedidosOnlineIntegracao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtPedidosOnlineIntegracao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPedidosOnlineIntegracao.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtPedidosOnlineIntegracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidosOnlineIntegracao.ForeColor = System.Drawing.Color.Navy
        Me.txtPedidosOnlineIntegracao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPedidosOnlineIntegracao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtPedidosOnlineIntegracao.Location = New System.Drawing.Point(5, 47)
        Me.txtPedidosOnlineIntegracao.MaxLength = 8
        Me.txtPedidosOnlineIntegracao.MostrarMensagem = True
        Me.txtPedidosOnlineIntegracao.Multiline = True
        Me.txtPedidosOnlineIntegracao.Name = "txtPedidosOnlineIntegracao"
        Me.txtPedidosOnlineIntegracao.ReadOnly = True
        Me.txtPedidosOnlineIntegracao.Size = New System.Drawing.Size(175, 20)
        Me.txtPedidosOnlineIntegracao.TabIndex = 271
        Me.txtPedidosOnlineIntegracao.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(5, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(104, 18)
        Me.Label12.TabIndex = 272
        Me.Label12.Text = "Integração"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPedidosOnlineCodigoExterno
        '
        Me.txtPedidosOnlineCodigoExterno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPedidosOnlineCodigoExterno.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPedidosOnlineCodigoExterno.BackColor = System.Drawing.Color.White
        Me.txtPedidosOnlineCodigoExterno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtPedidosOnlineCodigoExterno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPedidosOnlineCodigoExterno.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtPedidosOnlineCodigoExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidosOnlineCodigoExterno.ForeColor = System.Drawing.Color.Navy
        Me.txtPedidosOnlineCodigoExterno.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPedidosOnlineCodigoExterno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtPedidosOnlineCodigoExterno.Location = New System.Drawing.Point(5, 90)
        Me.txtPedidosOnlineCodigoExterno.MaxLength = 8
        Me.txtPedidosOnlineCodigoExterno.MostrarMensagem = True
        Me.txtPedidosOnlineCodigoExterno.Multiline = True
        Me.txtPedidosOnlineCodigoExterno.Name = "txtPedidosOnlineCodigoExterno"
        Me.txtPedidosOnlineCodigoExterno.ReadOnly = True
        Me.txtPedidosOnlineCodigoExterno.Size = New System.Drawing.Size(175, 20)
        Me.txtPedidosOnlineCodigoExterno.TabIndex = 271
        Me.txtPedidosOnlineCodigoExterno.TabStop = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(5, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(104, 22)
        Me.Label13.TabIndex = 272
        Me.Label13.Text = "Código Externo"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnNFCe
        '
        Me.opnNFCe.Collapsed = True
        Me.opnNFCe.Controls.Add(Me.txtNFCeProtocolo)
        Me.opnNFCe.Controls.Add(Me.Label7)
        Me.opnNFCe.Controls.Add(Me.txtNFCeSerie)
        Me.opnNFCe.Controls.Add(Me.Label8)
        Me.opnNFCe.Controls.Add(Me.txtNFCeNumeroNota)
        Me.opnNFCe.Controls.Add(Me.Label9)
        Me.opnNFCe.Controls.Add(Me.txtNFCeStatus)
        Me.opnNFCe.Controls.Add(Me.Label6)
        Me.opnNFCe.Controls.Add(Me.txtNFCeMotivoRejeicao)
        Me.opnNFCe.Controls.Add(Me.Label10)
        Me.opnNFCe.Controls.Add(Me.txtNFCeChaveAcesso)
        Me.opnNFCe.Controls.Add(Me.Label5)
        Me.opnNFCe.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnNFCe.Location = New System.Drawing.Point(0, 132)
        Me.opnNFCe.Name = "opnNFCe"
        Me.opnNFCe.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.opnNFCe.Size = New System.Drawing.Size(197, 320)
        Me.opnNFCe.TabIndex = 6
        Me.opnNFCe.Text = "Dados NFC-e"
        '
        'txtNFCeProtocolo
        '
        Me.txtNFCeProtocolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeProtocolo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeProtocolo.BackColor = System.Drawing.Color.White
        Me.txtNFCeProtocolo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeProtocolo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeProtocolo.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeProtocolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeProtocolo.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeProtocolo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeProtocolo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeProtocolo.Location = New System.Drawing.Point(5, 290)
        Me.txtNFCeProtocolo.MaxLength = 8
        Me.txtNFCeProtocolo.MostrarMensagem = True
        Me.txtNFCeProtocolo.Multiline = True
        Me.txtNFCeProtocolo.Name = "txtNFCeProtocolo"
        Me.txtNFCeProtocolo.ReadOnly = True
        Me.txtNFCeProtocolo.Size = New System.Drawing.Size(175, 20)
        Me.txtNFCeProtocolo.TabIndex = 271
        Me.txtNFCeProtocolo.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(104, 12)
        Me.Label7.TabIndex = 272
        Me.Label7.Text = "Protocolo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFCeSerie
        '
        Me.txtNFCeSerie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeSerie.BackColor = System.Drawing.Color.White
        Me.txtNFCeSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeSerie.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeSerie.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeSerie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeSerie.Location = New System.Drawing.Point(5, 47)
        Me.txtNFCeSerie.MaxLength = 8
        Me.txtNFCeSerie.MostrarMensagem = True
        Me.txtNFCeSerie.Multiline = True
        Me.txtNFCeSerie.Name = "txtNFCeSerie"
        Me.txtNFCeSerie.ReadOnly = True
        Me.txtNFCeSerie.Size = New System.Drawing.Size(175, 20)
        Me.txtNFCeSerie.TabIndex = 271
        Me.txtNFCeSerie.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(104, 12)
        Me.Label8.TabIndex = 272
        Me.Label8.Text = "Serie"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFCeNumeroNota
        '
        Me.txtNFCeNumeroNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeNumeroNota.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeNumeroNota.BackColor = System.Drawing.Color.White
        Me.txtNFCeNumeroNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeNumeroNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeNumeroNota.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeNumeroNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeNumeroNota.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeNumeroNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeNumeroNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeNumeroNota.Location = New System.Drawing.Point(5, 90)
        Me.txtNFCeNumeroNota.MaxLength = 8
        Me.txtNFCeNumeroNota.MostrarMensagem = True
        Me.txtNFCeNumeroNota.Multiline = True
        Me.txtNFCeNumeroNota.Name = "txtNFCeNumeroNota"
        Me.txtNFCeNumeroNota.ReadOnly = True
        Me.txtNFCeNumeroNota.Size = New System.Drawing.Size(175, 20)
        Me.txtNFCeNumeroNota.TabIndex = 271
        Me.txtNFCeNumeroNota.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(5, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 272
        Me.Label9.Text = "Numero Nota"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFCeStatus
        '
        Me.txtNFCeStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeStatus.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeStatus.BackColor = System.Drawing.Color.White
        Me.txtNFCeStatus.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeStatus.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeStatus.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeStatus.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeStatus.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeStatus.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeStatus.Location = New System.Drawing.Point(5, 135)
        Me.txtNFCeStatus.MaxLength = 8
        Me.txtNFCeStatus.MostrarMensagem = True
        Me.txtNFCeStatus.Multiline = True
        Me.txtNFCeStatus.Name = "txtNFCeStatus"
        Me.txtNFCeStatus.ReadOnly = True
        Me.txtNFCeStatus.Size = New System.Drawing.Size(175, 20)
        Me.txtNFCeStatus.TabIndex = 271
        Me.txtNFCeStatus.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(5, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(104, 12)
        Me.Label6.TabIndex = 272
        Me.Label6.Text = "Status"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFCeMotivoRejeicao
        '
        Me.txtNFCeMotivoRejeicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeMotivoRejeicao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeMotivoRejeicao.BackColor = System.Drawing.Color.White
        Me.txtNFCeMotivoRejeicao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeMotivoRejeicao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeMotivoRejeicao.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeMotivoRejeicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeMotivoRejeicao.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeMotivoRejeicao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeMotivoRejeicao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeMotivoRejeicao.Location = New System.Drawing.Point(5, 180)
        Me.txtNFCeMotivoRejeicao.MaxLength = 8
        Me.txtNFCeMotivoRejeicao.MostrarMensagem = True
        Me.txtNFCeMotivoRejeicao.Multiline = True
        Me.txtNFCeMotivoRejeicao.Name = "txtNFCeMotivoRejeicao"
        Me.txtNFCeMotivoRejeicao.ReadOnly = True
        Me.txtNFCeMotivoRejeicao.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNFCeMotivoRejeicao.Size = New System.Drawing.Size(175, 32)
        Me.txtNFCeMotivoRejeicao.TabIndex = 271
        Me.txtNFCeMotivoRejeicao.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(5, 164)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(104, 12)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Motivo Rejeição"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFCeChaveAcesso
        '
        Me.txtNFCeChaveAcesso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFCeChaveAcesso.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNFCeChaveAcesso.BackColor = System.Drawing.Color.White
        Me.txtNFCeChaveAcesso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNFCeChaveAcesso.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCeChaveAcesso.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNFCeChaveAcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCeChaveAcesso.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCeChaveAcesso.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFCeChaveAcesso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNFCeChaveAcesso.Location = New System.Drawing.Point(5, 233)
        Me.txtNFCeChaveAcesso.MaxLength = 8
        Me.txtNFCeChaveAcesso.MostrarMensagem = True
        Me.txtNFCeChaveAcesso.Multiline = True
        Me.txtNFCeChaveAcesso.Name = "txtNFCeChaveAcesso"
        Me.txtNFCeChaveAcesso.ReadOnly = True
        Me.txtNFCeChaveAcesso.Size = New System.Drawing.Size(175, 32)
        Me.txtNFCeChaveAcesso.TabIndex = 271
        Me.txtNFCeChaveAcesso.TabStop = False
        Me.txtNFCeChaveAcesso.Text = "35000000000000000000550010000000010000000000"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(5, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 272
        Me.Label5.Text = "Chave"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnNFe
        '
        Me.opnNFe.Collapsed = False
        Me.opnNFe.Controls.Add(Me.btnGravar)
        Me.opnNFe.Controls.Add(Me.txtChave)
        Me.opnNFe.Controls.Add(Me.lclChave)
        Me.opnNFe.Controls.Add(Me.txtProtocolo)
        Me.opnNFe.Controls.Add(Me.lclProtocolo)
        Me.opnNFe.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnNFe.Location = New System.Drawing.Point(0, 110)
        Me.opnNFe.Name = "opnNFe"
        Me.opnNFe.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnNFe.Size = New System.Drawing.Size(197, 22)
        Me.opnNFe.TabIndex = 5
        Me.opnNFe.Text = "Dados NF-e"
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(128, 128)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(72, 22)
        Me.btnGravar.TabIndex = 274
        Me.btnGravar.Text = "Gravar"
        '
        'txtChave
        '
        Me.txtChave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChave.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtChave.BackColor = System.Drawing.Color.White
        Me.txtChave.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtChave.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtChave.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtChave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChave.ForeColor = System.Drawing.Color.Navy
        Me.txtChave.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtChave.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtChave.Location = New System.Drawing.Point(8, 40)
        Me.txtChave.MaxLength = 8
        Me.txtChave.MostrarMensagem = True
        Me.txtChave.Multiline = True
        Me.txtChave.Name = "txtChave"
        Me.txtChave.ReadOnly = True
        Me.txtChave.Size = New System.Drawing.Size(175, 32)
        Me.txtChave.TabIndex = 269
        Me.txtChave.TabStop = False
        Me.txtChave.Text = "35000000000000000000550010000000010000000000"
        '
        'lclChave
        '
        Me.lclChave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lclChave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lclChave.Location = New System.Drawing.Point(8, 24)
        Me.lclChave.Name = "lclChave"
        Me.lclChave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lclChave.Size = New System.Drawing.Size(104, 12)
        Me.lclChave.TabIndex = 270
        Me.lclChave.Text = "Chave"
        Me.lclChave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProtocolo
        '
        Me.txtProtocolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProtocolo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtProtocolo.BackColor = System.Drawing.Color.White
        Me.txtProtocolo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtProtocolo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtProtocolo.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtProtocolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtocolo.ForeColor = System.Drawing.Color.Navy
        Me.txtProtocolo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtProtocolo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtProtocolo.Location = New System.Drawing.Point(8, 96)
        Me.txtProtocolo.MaxLength = 50
        Me.txtProtocolo.MostrarMensagem = True
        Me.txtProtocolo.Name = "txtProtocolo"
        Me.txtProtocolo.Size = New System.Drawing.Size(175, 20)
        Me.txtProtocolo.TabIndex = 271
        Me.txtProtocolo.TabStop = False
        Me.txtProtocolo.Text = "123"
        '
        'lclProtocolo
        '
        Me.lclProtocolo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lclProtocolo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lclProtocolo.Location = New System.Drawing.Point(8, 80)
        Me.lclProtocolo.Name = "lclProtocolo"
        Me.lclProtocolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lclProtocolo.Size = New System.Drawing.Size(104, 12)
        Me.lclProtocolo.TabIndex = 272
        Me.lclProtocolo.Text = "Nº Protocolo"
        Me.lclProtocolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnCliente
        '
        Me.opnCliente.Collapsed = False
        Me.opnCliente.Controls.Add(Me.txtRgCliente)
        Me.opnCliente.Controls.Add(Me.Label3)
        Me.opnCliente.Controls.Add(Me.lblTelefone)
        Me.opnCliente.Controls.Add(Me.txtEndereco)
        Me.opnCliente.Controls.Add(Me.lblEndereco)
        Me.opnCliente.Controls.Add(Me.txtCodigoCliente)
        Me.opnCliente.Controls.Add(Me.lblCodigoCliente)
        Me.opnCliente.Controls.Add(Me.txtNomeCliente)
        Me.opnCliente.Controls.Add(Me.lblNomeCliente)
        Me.opnCliente.Controls.Add(Me.txtTelefone)
        Me.opnCliente.Controls.Add(Me.txtDDD)
        Me.opnCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnCliente.Location = New System.Drawing.Point(0, 88)
        Me.opnCliente.Name = "opnCliente"
        Me.opnCliente.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnCliente.Size = New System.Drawing.Size(197, 22)
        Me.opnCliente.TabIndex = 3
        Me.opnCliente.Text = "Dados do Cliente"
        '
        'txtRgCliente
        '
        Me.txtRgCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRgCliente.BackColor = System.Drawing.Color.White
        Me.txtRgCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtRgCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRgCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtRgCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRgCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtRgCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRgCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtRgCliente.Location = New System.Drawing.Point(8, 160)
        Me.txtRgCliente.MaxLength = 50
        Me.txtRgCliente.MostrarMensagem = True
        Me.txtRgCliente.Name = "txtRgCliente"
        Me.txtRgCliente.ReadOnly = True
        Me.txtRgCliente.Size = New System.Drawing.Size(168, 20)
        Me.txtRgCliente.TabIndex = 4
        Me.txtRgCliente.TabStop = False
        Me.txtRgCliente.Text = "00.000.000-0"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "RG"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(96, 24)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(72, 12)
        Me.lblTelefone.TabIndex = 261
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtEndereco.Location = New System.Drawing.Point(8, 120)
        Me.txtEndereco.MaxLength = 50
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(168, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.TabStop = False
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'lblEndereco
        '
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 104)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndereco.Size = New System.Drawing.Size(104, 12)
        Me.lblEndereco.TabIndex = 266
        Me.lblEndereco.Text = "Endereco"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.BackColor = System.Drawing.Color.White
        Me.txtCodigoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtCodigoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtCodigoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtCodigoCliente.Location = New System.Drawing.Point(8, 40)
        Me.txtCodigoCliente.MaxLength = 8
        Me.txtCodigoCliente.MostrarMensagem = True
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.ReadOnly = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(72, 20)
        Me.txtCodigoCliente.TabIndex = 0
        Me.txtCodigoCliente.TabStop = False
        Me.txtCodigoCliente.Text = "1234"
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoCliente.Location = New System.Drawing.Point(8, 24)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodigoCliente.Size = New System.Drawing.Size(80, 12)
        Me.lblCodigoCliente.TabIndex = 264
        Me.lblCodigoCliente.Text = "Codigo"
        Me.lblCodigoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.BackColor = System.Drawing.Color.White
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtNomeCliente.Location = New System.Drawing.Point(8, 80)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.ReadOnly = True
        Me.txtNomeCliente.Size = New System.Drawing.Size(168, 20)
        Me.txtNomeCliente.TabIndex = 2
        Me.txtNomeCliente.TabStop = False
        Me.txtNomeCliente.Text = "CLIENTE EXEMPLO"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(8, 64)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNomeCliente.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeCliente.TabIndex = 263
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtTelefone.Location = New System.Drawing.Point(96, 40)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.ReadOnly = True
        Me.txtTelefone.Size = New System.Drawing.Size(80, 20)
        Me.txtTelefone.TabIndex = 1
        Me.txtTelefone.TabStop = False
        Me.txtTelefone.Tag = "OBRIGATORIO"
        Me.txtTelefone.Text = "30000000"
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.BackColor = System.Drawing.Color.White
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtDDD.Location = New System.Drawing.Point(144, 40)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.ReadOnly = True
        Me.txtDDD.Size = New System.Drawing.Size(31, 20)
        Me.txtDDD.TabIndex = 267
        Me.txtDDD.TabStop = False
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.Visible = False
        '
        'opnAgrupamento
        '
        Me.opnAgrupamento.Collapsed = False
        Me.opnAgrupamento.Controls.Add(Me.GroupBox4)
        Me.opnAgrupamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnAgrupamento.Location = New System.Drawing.Point(0, 66)
        Me.opnAgrupamento.Name = "opnAgrupamento"
        Me.opnAgrupamento.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnAgrupamento.Size = New System.Drawing.Size(197, 22)
        Me.opnAgrupamento.TabIndex = 4
        Me.opnAgrupamento.Text = "Agrupamento"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lstAgrupamento)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 87)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'lstAgrupamento
        '
        Me.lstAgrupamento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAgrupamento.BackColor = System.Drawing.Color.White
        Me.lstAgrupamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstAgrupamento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lstAgrupamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAgrupamento.ForeColor = System.Drawing.Color.Navy
        Me.lstAgrupamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstAgrupamento.Location = New System.Drawing.Point(2, 12)
        Me.lstAgrupamento.Name = "lstAgrupamento"
        Me.lstAgrupamento.Size = New System.Drawing.Size(176, 72)
        Me.lstAgrupamento.TabIndex = 0
        Me.lstAgrupamento.TabStop = False
        Me.lstAgrupamento.UseCompatibleStateImageBehavior = False
        Me.lstAgrupamento.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 19
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 58
        '
        'opnComissao
        '
        Me.opnComissao.Collapsed = False
        Me.opnComissao.Controls.Add(Me.GroupBox3)
        Me.opnComissao.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnComissao.Location = New System.Drawing.Point(0, 44)
        Me.opnComissao.Name = "opnComissao"
        Me.opnComissao.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnComissao.Size = New System.Drawing.Size(197, 22)
        Me.opnComissao.TabIndex = 2
        Me.opnComissao.Text = "Comissao"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lstComissao)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 87)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'lstComissao
        '
        Me.lstComissao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstComissao.BackColor = System.Drawing.Color.White
        Me.lstComissao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstComissao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstComissao.ForeColor = System.Drawing.Color.Navy
        Me.lstComissao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstComissao.Location = New System.Drawing.Point(2, 12)
        Me.lstComissao.Name = "lstComissao"
        Me.lstComissao.Size = New System.Drawing.Size(176, 72)
        Me.lstComissao.TabIndex = 0
        Me.lstComissao.TabStop = False
        Me.lstComissao.UseCompatibleStateImageBehavior = False
        Me.lstComissao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 19
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 58
        '
        'opnPagamento
        '
        Me.opnPagamento.Collapsed = False
        Me.opnPagamento.Controls.Add(Me.GroupBox1)
        Me.opnPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnPagamento.Location = New System.Drawing.Point(0, 22)
        Me.opnPagamento.Name = "opnPagamento"
        Me.opnPagamento.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnPagamento.Size = New System.Drawing.Size(197, 22)
        Me.opnPagamento.TabIndex = 1
        Me.opnPagamento.Text = "Formas de Pagamento"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lstPagamento)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 87)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lstPagamento
        '
        Me.lstPagamento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPagamento.BackColor = System.Drawing.Color.White
        Me.lstPagamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstPagamento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaForma, Me.ColunaIgual, Me.ColunaValorForma})
        Me.lstPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPagamento.ForeColor = System.Drawing.Color.Navy
        Me.lstPagamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstPagamento.Location = New System.Drawing.Point(2, 12)
        Me.lstPagamento.Name = "lstPagamento"
        Me.lstPagamento.Size = New System.Drawing.Size(176, 72)
        Me.lstPagamento.TabIndex = 0
        Me.lstPagamento.TabStop = False
        Me.lstPagamento.UseCompatibleStateImageBehavior = False
        Me.lstPagamento.View = System.Windows.Forms.View.Details
        '
        'ColunaForma
        '
        Me.ColunaForma.Width = 90
        '
        'ColunaIgual
        '
        Me.ColunaIgual.Width = 19
        '
        'ColunaValorForma
        '
        Me.ColunaValorForma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorForma.Width = 58
        '
        'opnAdicional
        '
        Me.opnAdicional.Collapsed = False
        Me.opnAdicional.Controls.Add(Me.txtValidadorDesconto)
        Me.opnAdicional.Controls.Add(Me.Label4)
        Me.opnAdicional.Controls.Add(Me.txtPessoas)
        Me.opnAdicional.Controls.Add(Me.lblNPessoas)
        Me.opnAdicional.Controls.Add(Me.txtMesa)
        Me.opnAdicional.Controls.Add(Me.lblMesa)
        Me.opnAdicional.Controls.Add(Me.txtDesconto)
        Me.opnAdicional.Controls.Add(Me.lblDesconto)
        Me.opnAdicional.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnAdicional.Location = New System.Drawing.Point(0, 0)
        Me.opnAdicional.Name = "opnAdicional"
        Me.opnAdicional.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.opnAdicional.Size = New System.Drawing.Size(197, 22)
        Me.opnAdicional.TabIndex = 0
        Me.opnAdicional.Text = "Adicionais"
        '
        'txtValidadorDesconto
        '
        Me.txtValidadorDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadorDesconto.BackColor = System.Drawing.Color.White
        Me.txtValidadorDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtValidadorDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadorDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtValidadorDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidadorDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtValidadorDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtValidadorDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtValidadorDesconto.Location = New System.Drawing.Point(104, 80)
        Me.txtValidadorDesconto.MaxLength = 50
        Me.txtValidadorDesconto.MostrarMensagem = True
        Me.txtValidadorDesconto.Name = "txtValidadorDesconto"
        Me.txtValidadorDesconto.ReadOnly = True
        Me.txtValidadorDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtValidadorDesconto.TabIndex = 3
        Me.txtValidadorDesconto.TabStop = False
        Me.txtValidadorDesconto.Text = "xyz123"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(104, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 272
        Me.Label4.Text = "Validador"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPessoas
        '
        Me.txtPessoas.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPessoas.BackColor = System.Drawing.Color.White
        Me.txtPessoas.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtPessoas.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPessoas.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtPessoas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPessoas.ForeColor = System.Drawing.Color.Navy
        Me.txtPessoas.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtPessoas.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtPessoas.Location = New System.Drawing.Point(104, 40)
        Me.txtPessoas.MaxLength = 4
        Me.txtPessoas.MostrarMensagem = True
        Me.txtPessoas.Name = "txtPessoas"
        Me.txtPessoas.ReadOnly = True
        Me.txtPessoas.Size = New System.Drawing.Size(64, 20)
        Me.txtPessoas.TabIndex = 1
        Me.txtPessoas.TabStop = False
        Me.txtPessoas.Text = "3"
        '
        'lblNPessoas
        '
        Me.lblNPessoas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPessoas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNPessoas.Location = New System.Drawing.Point(104, 24)
        Me.lblNPessoas.Name = "lblNPessoas"
        Me.lblNPessoas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNPessoas.Size = New System.Drawing.Size(64, 12)
        Me.lblNPessoas.TabIndex = 270
        Me.lblNPessoas.Text = "Nº Pessoas"
        Me.lblNPessoas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesa
        '
        Me.txtMesa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesa.BackColor = System.Drawing.Color.White
        Me.txtMesa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtMesa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesa.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtMesa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Ponto
        Me.txtMesa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtMesa.Location = New System.Drawing.Point(8, 40)
        Me.txtMesa.MaxLength = 8
        Me.txtMesa.MostrarMensagem = True
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.ReadOnly = True
        Me.txtMesa.Size = New System.Drawing.Size(88, 20)
        Me.txtMesa.TabIndex = 0
        Me.txtMesa.TabStop = False
        Me.txtMesa.Text = "123"
        '
        'lblMesa
        '
        Me.lblMesa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMesa.Location = New System.Drawing.Point(8, 24)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMesa.Size = New System.Drawing.Size(104, 12)
        Me.lblMesa.TabIndex = 268
        Me.lblMesa.Text = "Mesa | Cartao"
        Me.lblMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.BackColor = System.Drawing.Color.White
        Me.txtDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.parent
        Me.txtDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Botao
        Me.txtDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Pre_data_hora
        Me.txtDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Microsoft_Sans_Serif
        Me.txtDesconto.Location = New System.Drawing.Point(8, 80)
        Me.txtDesconto.MaxLength = 10
        Me.txtDesconto.MostrarMensagem = True
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.ReadOnly = True
        Me.txtDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtDesconto.TabIndex = 2
        Me.txtDesconto.TabStop = False
        Me.txtDesconto.Text = "10,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesconto.Location = New System.Drawing.Point(8, 64)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesconto.Size = New System.Drawing.Size(72, 12)
        Me.lblDesconto.TabIndex = 267
        Me.lblDesconto.Text = "Desconto"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnFim, Me.btnMenuRestauraMesa, Me.btnMenuEliminaCupom, Me.btnMenuLimpaPesquisa, Me.btnMenuImprimir, Me.btnMenuExportar, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTXT, Me.btnImprimirExtratoSatSelecionado})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 33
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEliminaCupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRestauraMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirExtratoSatSelecionado)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image = CType(resources.GetObject("btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image"), System.Drawing.Image)
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Options.UseImage = True
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEliminaCupom
        '
        Me.btnMenuEliminaCupom.Caption = "Eliminar"
        Me.btnMenuEliminaCupom.Id = 21
        Me.btnMenuEliminaCupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuEliminaCupom.Name = "btnMenuEliminaCupom"
        '
        'btnMenuRestauraMesa
        '
        Me.btnMenuRestauraMesa.Caption = "Restaurar Mesa ou Cartão"
        Me.btnMenuRestauraMesa.Id = 20
        Me.btnMenuRestauraMesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuRestauraMesa.Name = "btnMenuRestauraMesa"
        Me.btnMenuRestauraMesa.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuLimpaPesquisa
        '
        Me.btnMenuLimpaPesquisa.Caption = "Limpar"
        Me.btnMenuLimpaPesquisa.Id = 25
        Me.btnMenuLimpaPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimpaPesquisa.Name = "btnMenuLimpaPesquisa"
        Me.btnMenuLimpaPesquisa.ShortcutKeyDisplayString = "F8"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 26
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 28
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 29
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 30
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTXT
        '
        Me.btnMenuExportarTXT.Caption = "Texto"
        Me.btnMenuExportarTXT.Id = 31
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
        '
        'btnImprimirExtratoSatSelecionado
        '
        Me.btnImprimirExtratoSatSelecionado.Caption = "Imprimir Extrato S@T Selecionado"
        Me.btnImprimirExtratoSatSelecionado.Id = 32
        Me.btnImprimirExtratoSatSelecionado.Name = "btnImprimirExtratoSatSelecionado"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 572)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 535)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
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
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'chkSeleciona
        '
        Me.chkSeleciona.AutoSize = True
        Me.chkSeleciona.BackColor = System.Drawing.Color.Transparent
        Me.chkSeleciona.Checked = True
        Me.chkSeleciona.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSeleciona.ForeColor = System.Drawing.Color.Navy
        Me.chkSeleciona.Location = New System.Drawing.Point(566, 12)
        Me.chkSeleciona.Name = "chkSeleciona"
        Me.chkSeleciona.Size = New System.Drawing.Size(71, 17)
        Me.chkSeleciona.TabIndex = 240
        Me.chkSeleciona.Text = "Seleciona"
        Me.chkSeleciona.UseVisualStyleBackColor = False
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 558)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(316, 14)
        Me.lblBarraRodape.TabIndex = 485
        Me.lblBarraRodape.Text = "  F2 - Iniciar Pesquisa   |   F8 - Limpar   |   DEL - Elimina Cupom"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(265, 558)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(384, 14)
        Me.LabelControl1.TabIndex = 486
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraOperador.Location = New System.Drawing.Point(641, 558)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(155, 14)
        Me.lblBarraOperador.TabIndex = 487
        '
        'SAT
        '
        Me.SAT.Caption = "SAT"
        Me.SAT.FieldName = "SAT"
        Me.SAT.Name = "SAT"
        Me.SAT.OptionsColumn.AllowEdit = False
        Me.SAT.OptionsColumn.AllowFocus = False
        Me.SAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.SAT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.SAT.OptionsColumn.ReadOnly = True
        Me.SAT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Visualiza_Cupons
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.chkSeleciona)
        Me.Controls.Add(Me.StiOutlookBarInfos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Visualiza_Cupons"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Visualiza Cupons ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfos.ResumeLayout(False)
        Me.opnPedidosOnline.ResumeLayout(False)
        Me.opnPedidosOnline.PerformLayout()
        Me.opnNFCe.ResumeLayout(False)
        Me.opnNFCe.PerformLayout()
        Me.opnNFe.ResumeLayout(False)
        Me.opnNFe.PerformLayout()
        Me.opnCliente.ResumeLayout(False)
        Me.opnCliente.PerformLayout()
        Me.opnAgrupamento.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.opnComissao.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.opnPagamento.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.opnAdicional.ResumeLayout(False)
        Me.opnAdicional.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
