Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm


    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboLojaPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbAno = New Stimulsoft.Controls.StiComboBox()
        Me.cbMes = New Stimulsoft.Controls.StiComboBox()
        Me.cbDia = New Stimulsoft.Controls.StiComboBox()
        Me.cbRegiao = New Stimulsoft.Controls.StiComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkChequeSemFundo = New Stimulsoft.Controls.StiCheckBox()
        Me.txtTipoCliente = New Controles.TextoNumerico()
        Me.lblTipoCliente = New System.Windows.Forms.Label()
        Me.txtCEP = New Controles.TextoNumerico()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.lblDataNascimento = New System.Windows.Forms.Label()
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtNumerico = New Controles.TextoNumerico()
        Me.txtObservacao_Bloqueio = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtCodigoCliente = New Controles.TextoNumerico()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.lblObservacao = New System.Windows.Forms.Label()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.lblCodigoCliente = New System.Windows.Forms.Label()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.txtNomeCliente = New Controles.TextoNumerico()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblNomeCliente = New System.Windows.Forms.Label()
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.txtCidade = New Controles.TextoNumerico()
        Me.chkMalaDireta = New Stimulsoft.Controls.StiCheckBox()
        Me.chkHomem = New Stimulsoft.Controls.StiCheckBox()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtContadorCEP = New Controles.TextoNumerico()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelEnderecos = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gridControlEnderecos = New DevExpress.XtraGrid.GridControl()
        Me.gridViewEnderecos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColIdentificacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEndereco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNumero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAtivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.OutlookPanelContato = New Stimulsoft.Controls.StiOutlookPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtEmailAlternativo = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtEmail = New Controles.TextoNumerico()
        Me.txtFax = New Controles.TextoNumerico()
        Me.txtDDDFax = New Controles.TextoNumerico()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtTelefoneComercial = New Controles.TextoNumerico()
        Me.txtDDDComercial = New Controles.TextoNumerico()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDDDCelular = New Controles.TextoNumerico()
        Me.txtTelefoneCelular = New Controles.TextoNumerico()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblDDD = New System.Windows.Forms.Label()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel()
        Me.pboxFoto = New System.Windows.Forms.PictureBox()
        Me.BtProcurarFoto = New Stimulsoft.Controls.StiButton()
        Me.BtFoto = New Stimulsoft.Controls.StiButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.OutlookPanelDelivery = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtTextoClienteEspecial = New Controles.TextoNumerico()
        Me.lblTextoClienteEspecial = New System.Windows.Forms.Label()
        Me.chkClienteEspecial = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelCartaoCredito = New Stimulsoft.Controls.StiOutlookPanel()
        Me.lblNumeroCartaoCredito = New System.Windows.Forms.Label()
        Me.txtValidadeCartao = New Controles.TextoNumerico()
        Me.txtCartaoCredito = New Controles.TextoNumerico()
        Me.lblCartaoCredito = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodSegurancaCartao = New Controles.TextoNumerico()
        Me.txtNumeroCartaoCredito = New Controles.TextoNumerico()
        Me.OutlookPanelConvenio = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtNumeroCracha = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNomeTipoFuncionario = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCodigoTipoFuncionario = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNomeSetorEmpresa = New Controles.TextoNumerico()
        Me.txtCodigoSetorEmpresa = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNomeEmpresa = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCNPJEmpresa = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.OutlookPanelAssinadas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.lblCPFNota = New System.Windows.Forms.Label()
        Me.cbCPFNota = New Stimulsoft.Controls.StiComboBox()
        Me.txtCodigoExterno = New Controles.TextoNumerico()
        Me.lblCodigoExterno = New System.Windows.Forms.Label()
        Me.txtLimitePendura = New Controles.TextoNumerico()
        Me.lblLimitePendura = New System.Windows.Forms.Label()
        Me.chkNaoAceitarPendura = New Stimulsoft.Controls.StiCheckBox()
        Me.txtSaldoAtual = New Controles.TextoNumerico()
        Me.lblSaldoAtual = New System.Windows.Forms.Label()
        Me.OutlookPanelFidelidade = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkCpfNoCupomFiscalFidelidade = New Stimulsoft.Controls.StiCheckBox()
        Me.chkFidelidadeWeb = New Stimulsoft.Controls.StiCheckBox()
        Me.txtUltimaVisita = New Controles.TextoNumerico()
        Me.lblUltimaVisita = New System.Windows.Forms.Label()
        Me.txtNoVisitas = New Controles.TextoNumerico()
        Me.lblNoVisitas = New System.Windows.Forms.Label()
        Me.txtTaxaEntrega = New Controles.TextoNumerico()
        Me.lblPontosAcumulados = New System.Windows.Forms.Label()
        Me.txtPontosAcumulados = New Controles.TextoNumerico()
        Me.txtPontosAtuais = New Controles.TextoNumerico()
        Me.lblPontosAtuais = New System.Windows.Forms.Label()
        Me.lblTaxaEntrega = New System.Windows.Forms.Label()
        Me.txtDesconto = New Controles.TextoNumerico()
        Me.lblDesconto = New System.Windows.Forms.Label()
        Me.chkFidelidade = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtNomeTimeFutebol = New Controles.TextoNumerico()
        Me.lblNomeTime = New System.Windows.Forms.Label()
        Me.cbTipoMoradia = New Stimulsoft.Controls.StiComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbTipoMidia = New Stimulsoft.Controls.StiComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLoja = New Controles.TextoNumerico()
        Me.lblLoja = New System.Windows.Forms.Label()
        Me.txtEmailxxx = New Controles.TextoNumerico()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtWWW = New Controles.TextoNumerico()
        Me.lblWWW = New System.Windows.Forms.Label()
        Me.OutlookPanelPessoa = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkIEisento = New Stimulsoft.Controls.StiCheckBox()
        Me.lblContato = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbTipoPessoa = New Stimulsoft.Controls.StiComboBox()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.txtRG = New Controles.TextoNumerico()
        Me.txtCPF = New Controles.TextoNumerico()
        Me.lblCPF = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.txtIE = New Controles.TextoNumerico()
        Me.lblIE = New System.Windows.Forms.Label()
        Me.txtContato = New Controles.TextoNumerico()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuHistorico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAtualizaTaxaEntrega = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuMapa = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuMapaRua = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMapaCep = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastrarTimes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVoltaPanels = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroEnderecos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StiOutlookBarInfosProdutos, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelEnderecos, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.gridControlEnderecos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewEnderecos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutlookPanelContato, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelFoto, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.pboxFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutlookPanelDelivery, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelCartaoCredito, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelConvenio, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelAssinadas, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelFidelidade, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelAdicionais, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.OutlookPanelPessoa, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 332)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(538, 173)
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoCliente, Me.ColunaNomeCliente, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaEstado, Me.ColunaCidade, Me.ColunaLoja})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoCliente, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoCliente
        '
        Me.ColunaCodigoCliente.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCodigoCliente.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoCliente.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigoCliente.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigoCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCodigoCliente.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoCliente.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigoCliente.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCodigoCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.Caption = "Cód"
        Me.ColunaCodigoCliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoCliente.FieldName = "Código Cliente"
        Me.ColunaCodigoCliente.Name = "ColunaCodigoCliente"
        Me.ColunaCodigoCliente.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCliente.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoCliente.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoCliente.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoCliente.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCodigoCliente.Visible = True
        Me.ColunaCodigoCliente.VisibleIndex = 0
        Me.ColunaCodigoCliente.Width = 56
        '
        'ColunaNomeCliente
        '
        Me.ColunaNomeCliente.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaNomeCliente.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNomeCliente.AppearanceCell.Options.UseFont = True
        Me.ColunaNomeCliente.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNomeCliente.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaNomeCliente.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNomeCliente.AppearanceHeader.Options.UseFont = True
        Me.ColunaNomeCliente.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNomeCliente.Caption = "Nome"
        Me.ColunaNomeCliente.FieldName = "Nome Cliente"
        Me.ColunaNomeCliente.Name = "ColunaNomeCliente"
        Me.ColunaNomeCliente.OptionsColumn.AllowEdit = False
        Me.ColunaNomeCliente.OptionsColumn.AllowFocus = False
        Me.ColunaNomeCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeCliente.OptionsColumn.ReadOnly = True
        Me.ColunaNomeCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeCliente.OptionsFilter.AllowFilter = False
        Me.ColunaNomeCliente.Visible = True
        Me.ColunaNomeCliente.VisibleIndex = 1
        Me.ColunaNomeCliente.Width = 155
        '
        'ColunaDDD
        '
        Me.ColunaDDD.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaDDD.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDDD.AppearanceCell.Options.UseFont = True
        Me.ColunaDDD.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDDD.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaDDD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDDD.AppearanceHeader.Options.UseFont = True
        Me.ColunaDDD.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDDD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.Caption = "DDD"
        Me.ColunaDDD.FieldName = "DDD"
        Me.ColunaDDD.Name = "ColunaDDD"
        Me.ColunaDDD.OptionsColumn.AllowEdit = False
        Me.ColunaDDD.OptionsColumn.AllowFocus = False
        Me.ColunaDDD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 2
        Me.ColunaDDD.Width = 60
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTelefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTelefone.AppearanceCell.Options.UseFont = True
        Me.ColunaTelefone.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTelefone.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTelefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTelefone.AppearanceHeader.Options.UseFont = True
        Me.ColunaTelefone.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.AllowFocus = False
        Me.ColunaTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 3
        Me.ColunaTelefone.Width = 88
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEstado.AppearanceCell.Options.UseFont = True
        Me.ColunaEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEstado.AppearanceHeader.Options.UseFont = True
        Me.ColunaEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaEstado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.OptionsColumn.AllowEdit = False
        Me.ColunaEstado.OptionsColumn.AllowFocus = False
        Me.ColunaEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEstado.OptionsColumn.ReadOnly = True
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 4
        Me.ColunaEstado.Width = 52
        '
        'ColunaCidade
        '
        Me.ColunaCidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCidade.AppearanceCell.Options.UseFont = True
        Me.ColunaCidade.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCidade.AppearanceHeader.Options.UseFont = True
        Me.ColunaCidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.DisplayFormat.FormatString = "d"
        Me.ColunaCidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.OptionsColumn.AllowEdit = False
        Me.ColunaCidade.OptionsColumn.AllowFocus = False
        Me.ColunaCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCidade.OptionsColumn.ReadOnly = True
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 5
        Me.ColunaCidade.Width = 125
        '
        'ColunaLoja
        '
        Me.ColunaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaLoja.AppearanceCell.Options.UseFont = True
        Me.ColunaLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColunaLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaLoja.AppearanceHeader.Options.UseFont = True
        Me.ColunaLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLoja.Caption = "Loja"
        Me.ColunaLoja.FieldName = "Loja"
        Me.ColunaLoja.Name = "ColunaLoja"
        Me.ColunaLoja.OptionsColumn.AllowEdit = False
        Me.ColunaLoja.OptionsColumn.AllowFocus = False
        Me.ColunaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLoja.OptionsColumn.ReadOnly = True
        Me.ColunaLoja.Width = 107
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        Me.btRestaurar.Location = New System.Drawing.Point(480, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 4
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Bairro", "Cartão de Crédito", "CEP", "Cidade", "Código Cliente", "CPF", "CNPJ", "Data Atualização", "Data Nascimento", "DDD", "E-mail", "Endereço", "Estado", "Fax", "Inscrição Estadual", "Nº Cartão", "Nome Cliente", "Observação", "Operador", "RG", "Telefone", "Tipo", "Código Externo"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(176, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(144, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloOK
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.SomenteMudarCor
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CaixaAlta
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(144, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(424, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 3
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
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 35)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(558, 511)
        Me.panelDadosProduto.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboLojaPesquisa)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 278)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'cboLojaPesquisa
        '
        Me.cboLojaPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLojaPesquisa.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cboLojaPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cboLojaPesquisa.Location = New System.Drawing.Point(336, 17)
        Me.cboLojaPesquisa.Name = "cboLojaPesquisa"
        Me.cboLojaPesquisa.Size = New System.Drawing.Size(72, 21)
        Me.cboLojaPesquisa.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbAno)
        Me.GroupBox1.Controls.Add(Me.cbMes)
        Me.GroupBox1.Controls.Add(Me.cbDia)
        Me.GroupBox1.Controls.Add(Me.cbRegiao)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.chkChequeSemFundo)
        Me.GroupBox1.Controls.Add(Me.txtTipoCliente)
        Me.GroupBox1.Controls.Add(Me.lblTipoCliente)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtNumerico)
        Me.GroupBox1.Controls.Add(Me.txtObservacao_Bloqueio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.txtCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.lblCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeCliente)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.chkMalaDireta)
        Me.GroupBox1.Controls.Add(Me.chkHomem)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtContadorCEP)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'cbAno
        '
        Me.cbAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAno.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbAno.ForeColor = System.Drawing.Color.Navy
        Me.cbAno.Location = New System.Drawing.Point(208, 208)
        Me.cbAno.MaxLength = 2
        Me.cbAno.Name = "cbAno"
        Me.cbAno.Size = New System.Drawing.Size(56, 20)
        Me.cbAno.TabIndex = 16
        '
        'cbMes
        '
        Me.cbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbMes.ForeColor = System.Drawing.Color.Navy
        Me.cbMes.Items.AddRange(New Object() {"", "Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        Me.cbMes.Location = New System.Drawing.Point(80, 208)
        Me.cbMes.MaxLength = 2
        Me.cbMes.Name = "cbMes"
        Me.cbMes.Size = New System.Drawing.Size(120, 20)
        Me.cbMes.TabIndex = 15
        '
        'cbDia
        '
        Me.cbDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDia.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbDia.ForeColor = System.Drawing.Color.Navy
        Me.cbDia.Location = New System.Drawing.Point(8, 208)
        Me.cbDia.MaxLength = 2
        Me.cbDia.Name = "cbDia"
        Me.cbDia.Size = New System.Drawing.Size(64, 20)
        Me.cbDia.TabIndex = 14
        '
        'cbRegiao
        '
        Me.cbRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRegiao.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbRegiao.ForeColor = System.Drawing.Color.Navy
        Me.cbRegiao.Location = New System.Drawing.Point(88, 164)
        Me.cbRegiao.MaxLength = 2
        Me.cbRegiao.Name = "cbRegiao"
        Me.cbRegiao.Size = New System.Drawing.Size(176, 20)
        Me.cbRegiao.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(88, 148)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 14)
        Me.Label22.TabIndex = 302
        Me.Label22.Text = "Região"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkChequeSemFundo
        '
        Me.chkChequeSemFundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChequeSemFundo.ForeColor = System.Drawing.Color.Navy
        Me.chkChequeSemFundo.Image = Nothing
        Me.chkChequeSemFundo.Location = New System.Drawing.Point(408, 166)
        Me.chkChequeSemFundo.Name = "chkChequeSemFundo"
        Me.chkChequeSemFundo.Size = New System.Drawing.Size(120, 19)
        Me.chkChequeSemFundo.TabIndex = 13
        Me.chkChequeSemFundo.Text = "Cheque Sem Fundo"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
