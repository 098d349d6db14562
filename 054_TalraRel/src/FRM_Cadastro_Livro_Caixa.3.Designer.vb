Partial Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GBoxCadastro = New System.Windows.Forms.GroupBox
        Me.txtDataEmissaoNovo = New DevExpress.XtraEditors.DateEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtControleRecebimento = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtControlePagamento = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDataEmissao = New DevExpress.XtraEditors.DateEdit
        Me.txtDataLancamento = New DevExpress.XtraEditors.DateEdit
        Me.txtValorOriginal = New Controles.TextoNumerico
        Me.lblValorOriginal = New System.Windows.Forms.Label
        Me.txtnControle = New System.Windows.Forms.Label
        Me.lblNControle = New System.Windows.Forms.Label
        Me.chkCompensado = New Stimulsoft.Controls.StiCheckBox
        Me.chkTransferencia = New Stimulsoft.Controls.StiCheckBox
        Me.txtCodigoBarras = New Controles.TextoNumerico
        Me.lblCodigoBarras = New System.Windows.Forms.Label
        Me.txtSaida = New Controles.TextoNumerico
        Me.lblSaida = New System.Windows.Forms.Label
        Me.txtDocumento = New Controles.TextoNumerico
        Me.lblDocumento = New System.Windows.Forms.Label
        Me.txtCheque = New Controles.TextoNumerico
        Me.lblCheque = New System.Windows.Forms.Label
        Me.txtHistorico3 = New Controles.TextoNumerico
        Me.lblHistorico3 = New System.Windows.Forms.Label
        Me.txtHistorico2 = New Controles.TextoNumerico
        Me.lblHistorico2 = New System.Windows.Forms.Label
        Me.txtHistorico1 = New Controles.TextoNumerico
        Me.lblHistorico1 = New System.Windows.Forms.Label
        Me.txtFornecedor_Credor = New Controles.TextoNumerico
        Me.lblFornecedor_Credor = New System.Windows.Forms.Label
        Me.txtPlanoContas2 = New Controles.TextoNumerico
        Me.lblPlanoContas2 = New System.Windows.Forms.Label
        Me.txtPlanoContas1 = New Controles.TextoNumerico
        Me.lblPlanoContas1 = New System.Windows.Forms.Label
        Me.txtEntrada = New Controles.TextoNumerico
        Me.lblDataEmissao = New System.Windows.Forms.Label
        Me.lblDataLancamento = New System.Windows.Forms.Label
        Me.lblEntrada = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col2_Controle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Compensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_DtLcto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_DtEmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Entrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Saida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Saldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_PL1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_PL2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Historico1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Cheque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.lbla = New System.Windows.Forms.Label
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCompensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataLancamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataEmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSaldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPC1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPC2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHistorico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNCheque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox
        Me.txtContaCorrente = New Controles.TextoNumerico
        Me.lblConta = New System.Windows.Forms.Label
        Me.txtAgencia = New Controles.TextoNumerico
        Me.lblAgencia = New System.Windows.Forms.Label
        Me.lblNomeConta = New System.Windows.Forms.Label
        Me.cbNomeConta = New Stimulsoft.Controls.StiComboBox
        Me.GBoxLoja = New System.Windows.Forms.GroupBox
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.GBoxSaldo = New System.Windows.Forms.GroupBox
        Me.txtSaldo_Limite_Entadas_Saidas = New Controles.TextoNumerico
        Me.lblSaldo_Limite_Entadas_Saidas = New System.Windows.Forms.Label
        Me.txtSaidasAberto = New Controles.TextoNumerico
        Me.lblSaidasAberto = New System.Windows.Forms.Label
        Me.txtEntradasAberto = New Controles.TextoNumerico
        Me.lblEntradasAberto = New System.Windows.Forms.Label
        Me.lbligual = New System.Windows.Forms.Label
        Me.lblSoma = New System.Windows.Forms.Label
        Me.txtLimite = New Controles.TextoNumerico
        Me.lblLimite = New System.Windows.Forms.Label
        Me.txtSaldo_Limite = New Controles.TextoNumerico
        Me.txtSaldoAtual = New Controles.TextoNumerico
        Me.lblSaldoAtual = New System.Windows.Forms.Label
        Me.lblSaldo_Limite = New System.Windows.Forms.Label
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem
        Me.btnCompensar = New DevExpress.XtraBars.BarSubItem
        Me.btnCompensaUm = New DevExpress.XtraBars.BarButtonItem
        Me.btnCompensaTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDescompensar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuRelatorios = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprimirLista = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMovimentacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarTxt = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuCadastros = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroFormaPgto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroPlanoContas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroContasFinanceiras = New DevExpress.XtraBars.BarButtonItem
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        Me.GBoxCadastro.SuspendLayout()
        CType(Me.txtDataEmissaoNovo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEmissaoNovo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEmissao.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLancamento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        Me.GBoxLoja.SuspendLayout()
        Me.GBoxSaldo.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GBoxCadastro
        '
        Me.GBoxCadastro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxCadastro.Controls.Add(Me.txtDataEmissaoNovo)
        Me.GBoxCadastro.Controls.Add(Me.Label3)
        Me.GBoxCadastro.Controls.Add(Me.txtControleRecebimento)
        Me.GBoxCadastro.Controls.Add(Me.Label2)
        Me.GBoxCadastro.Controls.Add(Me.txtControlePagamento)
        Me.GBoxCadastro.Controls.Add(Me.Label1)
        Me.GBoxCadastro.Controls.Add(Me.txtDataEmissao)
        Me.GBoxCadastro.Controls.Add(Me.txtDataLancamento)
        Me.GBoxCadastro.Controls.Add(Me.txtValorOriginal)
        Me.GBoxCadastro.Controls.Add(Me.lblValorOriginal)
        Me.GBoxCadastro.Controls.Add(Me.txtnControle)
        Me.GBoxCadastro.Controls.Add(Me.lblNControle)
        Me.GBoxCadastro.Controls.Add(Me.chkCompensado)
        Me.GBoxCadastro.Controls.Add(Me.chkTransferencia)
        Me.GBoxCadastro.Controls.Add(Me.txtCodigoBarras)
        Me.GBoxCadastro.Controls.Add(Me.lblCodigoBarras)
        Me.GBoxCadastro.Controls.Add(Me.txtSaida)
        Me.GBoxCadastro.Controls.Add(Me.lblSaida)
        Me.GBoxCadastro.Controls.Add(Me.txtDocumento)
        Me.GBoxCadastro.Controls.Add(Me.lblDocumento)
        Me.GBoxCadastro.Controls.Add(Me.txtCheque)
        Me.GBoxCadastro.Controls.Add(Me.lblCheque)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico3)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico3)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico2)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico2)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico1)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico1)
        Me.GBoxCadastro.Controls.Add(Me.txtFornecedor_Credor)
        Me.GBoxCadastro.Controls.Add(Me.lblFornecedor_Credor)
        Me.GBoxCadastro.Controls.Add(Me.txtPlanoContas2)
        Me.GBoxCadastro.Controls.Add(Me.lblPlanoContas2)
        Me.GBoxCadastro.Controls.Add(Me.txtPlanoContas1)
        Me.GBoxCadastro.Controls.Add(Me.lblPlanoContas1)
        Me.GBoxCadastro.Controls.Add(Me.txtEntrada)
        Me.GBoxCadastro.Controls.Add(Me.lblDataEmissao)
        Me.GBoxCadastro.Controls.Add(Me.lblDataLancamento)
        Me.GBoxCadastro.Controls.Add(Me.lblEntrada)
        Me.GBoxCadastro.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxCadastro.Location = New System.Drawing.Point(8, 8)
        Me.GBoxCadastro.Name = "GBoxCadastro"
        Me.GBoxCadastro.Size = New System.Drawing.Size(720, 295)
        Me.GBoxCadastro.TabIndex = 0
        Me.GBoxCadastro.TabStop = False
        Me.GBoxCadastro.Text = " Cadastro"
        '
        'txtDataEmissaoNovo
        '
        Me.txtDataEmissaoNovo.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataEmissaoNovo.EnterMoveNextControl = True
        Me.txtDataEmissaoNovo.Location = New System.Drawing.Point(568, 224)
        Me.txtDataEmissaoNovo.Name = "txtDataEmissaoNovo"
        Me.txtDataEmissaoNovo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataEmissaoNovo.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataEmissaoNovo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissaoNovo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseFont = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataEmissaoNovo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataEmissaoNovo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEmissaoNovo.Properties.Mask.BeepOnError = True
        Me.txtDataEmissaoNovo.Properties.ValidateOnEnterKey = True
        Me.txtDataEmissaoNovo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataEmissaoNovo.Size = New System.Drawing.Size(136, 20)
        Me.txtDataEmissaoNovo.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(568, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 264
        Me.Label3.Text = "Data Emissão"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtControleRecebimento
        '
        Me.txtControleRecebimento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtControleRecebimento.BackColor = System.Drawing.Color.White
        Me.txtControleRecebimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtControleRecebimento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtControleRecebimento.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtControleRecebimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControleRecebimento.ForeColor = System.Drawing.Color.Navy
        Me.txtControleRecebimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Ver3Decimais
        Me.txtControleRecebimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtControleRecebimento.Location = New System.Drawing.Point(568, 264)
        Me.txtControleRecebimento.MaxLength = 10
        Me.txtControleRecebimento.MostrarMensagem = True
        Me.txtControleRecebimento.Name = "txtControleRecebimento"
        Me.txtControleRecebimento.ReadOnly = True
        Me.txtControleRecebimento.Size = New System.Drawing.Size(136, 20)
        Me.txtControleRecebimento.TabIndex = 18
        Me.txtControleRecebimento.TabStop = False
        Me.txtControleRecebimento.Tag = "OBRIGATORIO"
        Me.txtControleRecebimento.Text = "30"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(568, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "Nº Contas a Receber"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtControlePagamento
        '
        Me.txtControlePagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtControlePagamento.BackColor = System.Drawing.Color.White
        Me.txtControlePagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtControlePagamento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtControlePagamento.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtControlePagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlePagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtControlePagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtControlePagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtControlePagamento.Location = New System.Drawing.Point(384, 264)
        Me.txtControlePagamento.MaxLength = 10
        Me.txtControlePagamento.MostrarMensagem = True
        Me.txtControlePagamento.Name = "txtControlePagamento"
        Me.txtControlePagamento.ReadOnly = True
        Me.txtControlePagamento.Size = New System.Drawing.Size(136, 20)
        Me.txtControlePagamento.TabIndex = 17
        Me.txtControlePagamento.TabStop = False
        Me.txtControlePagamento.Tag = "OBRIGATORIO"
        Me.txtControlePagamento.Text = "123"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(384, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 12)
        Me.Label1.TabIndex = 258
        Me.Label1.Text = "Nº Contas a Pagar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataEmissao.EnterMoveNextControl = True
        Me.txtDataEmissao.Location = New System.Drawing.Point(200, 64)
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataEmissao.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataEmissao.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseFont = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataEmissao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataEmissao.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataEmissao.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataEmissao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataEmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataEmissao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEmissao.Properties.Mask.BeepOnError = True
        Me.txtDataEmissao.Properties.ValidateOnEnterKey = True
        Me.txtDataEmissao.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataEmissao.Size = New System.Drawing.Size(136, 20)
        Me.txtDataEmissao.TabIndex = 2
        '
        'txtDataLancamento
        '
        Me.txtDataLancamento.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataLancamento.EnterMoveNextControl = True
        Me.txtDataLancamento.Location = New System.Drawing.Point(16, 64)
        Me.txtDataLancamento.Name = "txtDataLancamento"
        Me.txtDataLancamento.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataLancamento.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataLancamento.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseFont = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataLancamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataLancamento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataLancamento.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataLancamento.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataLancamento.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataLancamento.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataLancamento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataLancamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataLancamento.Properties.Mask.BeepOnError = True
        Me.txtDataLancamento.Properties.ValidateOnEnterKey = True
        Me.txtDataLancamento.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataLancamento.Size = New System.Drawing.Size(136, 20)
        Me.txtDataLancamento.TabIndex = 1
        '
        'txtValorOriginal
        '
        Me.txtValorOriginal.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtValorOriginal.BackColor = System.Drawing.Color.White
        Me.txtValorOriginal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtValorOriginal.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtValorOriginal.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtValorOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorOriginal.ForeColor = System.Drawing.Color.Navy
        Me.txtValorOriginal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Ver3Decimais
        Me.txtValorOriginal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtValorOriginal.Location = New System.Drawing.Point(16, 264)
        Me.txtValorOriginal.MaxLength = 8
        Me.txtValorOriginal.MostrarMensagem = True
        Me.txtValorOriginal.Name = "txtValorOriginal"
        Me.txtValorOriginal.Size = New System.Drawing.Size(136, 20)
        Me.txtValorOriginal.TabIndex = 15
        Me.txtValorOriginal.Tag = "OBRIGATORIO"
        Me.txtValorOriginal.Text = "100,00"
        '
        'lblValorOriginal
        '
        Me.lblValorOriginal.BackColor = System.Drawing.Color.Transparent
        Me.lblValorOriginal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorOriginal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorOriginal.Location = New System.Drawing.Point(16, 248)
        Me.lblValorOriginal.Name = "lblValorOriginal"
        Me.lblValorOriginal.Size = New System.Drawing.Size(112, 14)
        Me.lblValorOriginal.TabIndex = 256
        Me.lblValorOriginal.Text = "Valor Original"
        Me.lblValorOriginal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnControle
        '
        Me.txtnControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnControle.ForeColor = System.Drawing.Color.Navy
        Me.txtnControle.Location = New System.Drawing.Point(80, 23)
        Me.txtnControle.Name = "txtnControle"
        Me.txtnControle.Size = New System.Drawing.Size(112, 12)
        Me.txtnControle.TabIndex = 254
        Me.txtnControle.Text = "123"
        Me.txtnControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNControle
        '
        Me.lblNControle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNControle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNControle.Location = New System.Drawing.Point(16, 23)
        Me.lblNControle.Name = "lblNControle"
        Me.lblNControle.Size = New System.Drawing.Size(72, 12)
        Me.lblNControle.TabIndex = 253
        Me.lblNControle.Text = "Nº Controle"
        Me.lblNControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCompensado
        '
        Me.chkCompensado.Enabled = False
        Me.chkCompensado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompensado.ForeColor = System.Drawing.Color.Navy
        Me.chkCompensado.Image = Nothing
        Me.chkCompensado.Location = New System.Drawing.Point(384, 20)
        Me.chkCompensado.Name = "chkCompensado"
        Me.chkCompensado.Size = New System.Drawing.Size(96, 19)
        Me.chkCompensado.TabIndex = 0
        Me.chkCompensado.Text = "Compensado"
        '
        'chkTransferencia
        '
        Me.chkTransferencia.Enabled = False
        Me.chkTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.chkTransferencia.Image = Nothing
        Me.chkTransferencia.Location = New System.Drawing.Point(200, 265)
        Me.chkTransferencia.Name = "chkTransferencia"
        Me.chkTransferencia.Size = New System.Drawing.Size(104, 19)
        Me.chkTransferencia.TabIndex = 16
        Me.chkTransferencia.Text = "Transferência"
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoBarras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtCodigoBarras.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoBarras.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtCodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBarras.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBarras.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCodigoBarras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCodigoBarras.Location = New System.Drawing.Point(384, 224)
        Me.txtCodigoBarras.MaxLength = 100
        Me.txtCodigoBarras.MostrarMensagem = True
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(136, 20)
        Me.txtCodigoBarras.TabIndex = 13
        Me.txtCodigoBarras.Tag = "OBRIGATORIO"
        Me.txtCodigoBarras.Text = "12345.45454.4544-5454"
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBarras.Location = New System.Drawing.Point(384, 208)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(112, 14)
        Me.lblCodigoBarras.TabIndex = 252
        Me.lblCodigoBarras.Text = "Código de Barras"
        Me.lblCodigoBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSaida
        '
        Me.txtSaida.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSaida.BackColor = System.Drawing.Color.White
        Me.txtSaida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtSaida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaida.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaida.ForeColor = System.Drawing.Color.Navy
        Me.txtSaida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Ver3Decimais
        Me.txtSaida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSaida.Location = New System.Drawing.Point(568, 64)
        Me.txtSaida.MaxLength = 12
        Me.txtSaida.MostrarMensagem = True
        Me.txtSaida.Name = "txtSaida"
        Me.txtSaida.Size = New System.Drawing.Size(136, 20)
        Me.txtSaida.TabIndex = 4
        Me.txtSaida.Tag = "OBRIGATORIO"
        Me.txtSaida.Text = "0,00"
        '
        'lblSaida
        '
        Me.lblSaida.BackColor = System.Drawing.Color.Transparent
        Me.lblSaida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaida.Location = New System.Drawing.Point(568, 48)
        Me.lblSaida.Name = "lblSaida"
        Me.lblSaida.Size = New System.Drawing.Size(72, 12)
        Me.lblSaida.TabIndex = 250
        Me.lblSaida.Text = "Saída"
        Me.lblSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDocumento
        '
        Me.txtDocumento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDocumento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtDocumento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDocumento.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.ForeColor = System.Drawing.Color.Navy
        Me.txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtDocumento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDocumento.Location = New System.Drawing.Point(200, 224)
        Me.txtDocumento.MaxLength = 100
        Me.txtDocumento.MostrarMensagem = True
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(136, 20)
        Me.txtDocumento.TabIndex = 12
        Me.txtDocumento.Tag = "OBRIGATORIO"
        Me.txtDocumento.Text = "123.4464.546-1456/2121"
        '
        'lblDocumento
        '
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumento.Location = New System.Drawing.Point(200, 208)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(72, 12)
        Me.lblDocumento.TabIndex = 248
        Me.lblDocumento.Text = "Documento"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCheque.Location = New System.Drawing.Point(16, 224)
        Me.txtCheque.MaxLength = 100
        Me.txtCheque.MostrarMensagem = True
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.Size = New System.Drawing.Size(136, 20)
        Me.txtCheque.TabIndex = 11
        Me.txtCheque.Tag = "OBRIGATORIO"
        Me.txtCheque.Text = "134646-56"
        '
        'lblCheque
        '
        Me.lblCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheque.Location = New System.Drawing.Point(16, 208)
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Size = New System.Drawing.Size(72, 12)
        Me.lblCheque.TabIndex = 246
        Me.lblCheque.Text = "Nº Cheque"
        Me.lblCheque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico3
        '
        Me.txtHistorico3.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtHistorico3.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico3.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtHistorico3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico3.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtHistorico3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtHistorico3.Location = New System.Drawing.Point(384, 184)
        Me.txtHistorico3.MaxLength = 100
        Me.txtHistorico3.MostrarMensagem = True
        Me.txtHistorico3.Name = "txtHistorico3"
        Me.txtHistorico3.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico3.TabIndex = 10
        Me.txtHistorico3.Tag = "OBRIGATORIO"
        Me.txtHistorico3.Text = "HISTORICO 3"
        '
        'lblHistorico3
        '
        Me.lblHistorico3.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico3.Location = New System.Drawing.Point(384, 168)
        Me.lblHistorico3.Name = "lblHistorico3"
        Me.lblHistorico3.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico3.TabIndex = 244
        Me.lblHistorico3.Text = "Histórico 3"
        Me.lblHistorico3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico2
        '
        Me.txtHistorico2.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtHistorico2.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico2.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtHistorico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico2.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtHistorico2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtHistorico2.Location = New System.Drawing.Point(16, 184)
        Me.txtHistorico2.MaxLength = 100
        Me.txtHistorico2.MostrarMensagem = True
        Me.txtHistorico2.Name = "txtHistorico2"
        Me.txtHistorico2.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico2.TabIndex = 9
        Me.txtHistorico2.Tag = "OBRIGATORIO"
        Me.txtHistorico2.Text = "HISTORICO 2"
        '
        'lblHistorico2
        '
        Me.lblHistorico2.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico2.Location = New System.Drawing.Point(16, 168)
        Me.lblHistorico2.Name = "lblHistorico2"
        Me.lblHistorico2.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico2.TabIndex = 242
        Me.lblHistorico2.Text = "Histórico 2"
        Me.lblHistorico2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico1
        '
        Me.txtHistorico1.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtHistorico1.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtHistorico1.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtHistorico1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico1.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtHistorico1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtHistorico1.Location = New System.Drawing.Point(384, 144)
        Me.txtHistorico1.MaxLength = 100
        Me.txtHistorico1.MostrarMensagem = True
        Me.txtHistorico1.Name = "txtHistorico1"
        Me.txtHistorico1.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico1.TabIndex = 8
        Me.txtHistorico1.Tag = "OBRIGATORIO"
        Me.txtHistorico1.Text = "HISTORICO 1"
        '
        'lblHistorico1
        '
        Me.lblHistorico1.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico1.Location = New System.Drawing.Point(384, 128)
        Me.lblHistorico1.Name = "lblHistorico1"
        Me.lblHistorico1.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico1.TabIndex = 240
        Me.lblHistorico1.Text = "Histórico 1"
        Me.lblHistorico1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFornecedor_Credor
        '
        Me.txtFornecedor_Credor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFornecedor_Credor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtFornecedor_Credor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFornecedor_Credor.Foco = Controles.TextoNumerico.TipoGotFocus.OBRIGATORIO
        Me.txtFornecedor_Credor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor_Credor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor_Credor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtFornecedor_Credor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtFornecedor_Credor.Location = New System.Drawing.Point(16, 144)
        Me.txtFornecedor_Credor.MaxLength = 100
        Me.txtFornecedor_Credor.MostrarMensagem = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
