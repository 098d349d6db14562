Partial Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Fechamento_Caixa_New))
        Me.lblDataAbertura = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDataAbertura = New Controles.TextoNumerico()
        Me.txtOperadorFechamento = New Controles.TextoNumerico()
        Me.txtDataFechamento = New Controles.TextoNumerico()
        Me.txtOperadorAbertura = New Controles.TextoNumerico()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtFechamento = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPeriodo = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCaixa = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTroco = New Controles.TextoNumerico()
        Me.lblSangria = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cbFormaPagamento = New Stimulsoft.Controls.StiComboBox()
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox()
        Me.btnFecha_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechaConfirmaValor_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaTipoPagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTotalCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValorApurado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.ColunaCartao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTicket = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColRetirada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValorRetirada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColInformativo_Cancelamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btAdicionar = New Stimulsoft.Controls.StiButton()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.chkCartaoTouch = New Stimulsoft.Controls.StiCheckBox()
        Me.chkTicketTouch = New Stimulsoft.Controls.StiCheckBox()
        Me.lblRetornoTouch = New System.Windows.Forms.Label()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFecha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFechaConfirmando = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFechaConfirmandoSemVisualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuBaixarEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimeAuditoria = New DevExpress.XtraBars.BarButtonItem()
        Me.lblBarraSuperior = New DevExpress.XtraBars.BarStaticItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblMensagem = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 56)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(120, 20)
        Me.lblDataAbertura.TabIndex = 1
        Me.lblDataAbertura.Text = "Data Abertura:"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Location = New System.Drawing.Point(8, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(120, 20)
        Me.lblOperador.TabIndex = 0
        Me.lblOperador.Text = "Operador Ab.:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Operador Fech.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Data Fechamento:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDataAbertura)
        Me.GroupBox1.Controls.Add(Me.txtOperadorFechamento)
        Me.GroupBox1.Controls.Add(Me.txtDataFechamento)
        Me.GroupBox1.Controls.Add(Me.txtOperadorAbertura)
        Me.GroupBox1.Controls.Add(Me.lblDataAbertura)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 152)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Fechamento"
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataAbertura.BackColor = System.Drawing.Color.White
        Me.txtDataAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataAbertura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDataAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtDataAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtDataAbertura.Location = New System.Drawing.Point(136, 56)
        Me.txtDataAbertura.MaxLength = 20
        Me.txtDataAbertura.MostrarMensagem = True
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.ReadOnly = True
        Me.txtDataAbertura.Size = New System.Drawing.Size(144, 20)
        Me.txtDataAbertura.TabIndex = 1
        Me.txtDataAbertura.TabStop = False
        Me.txtDataAbertura.Tag = "OBRIGATORIO"
        Me.txtDataAbertura.Text = "10/10/2005 10:10:28"
        '
        'txtOperadorFechamento
        '
        Me.txtOperadorFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorFechamento.BackColor = System.Drawing.Color.White
        Me.txtOperadorFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtOperadorFechamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtOperadorFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtOperadorFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtOperadorFechamento.Location = New System.Drawing.Point(136, 88)
        Me.txtOperadorFechamento.MaxLength = 20
        Me.txtOperadorFechamento.MostrarMensagem = True
        Me.txtOperadorFechamento.Name = "txtOperadorFechamento"
        Me.txtOperadorFechamento.ReadOnly = True
        Me.txtOperadorFechamento.Size = New System.Drawing.Size(144, 20)
        Me.txtOperadorFechamento.TabIndex = 2
        Me.txtOperadorFechamento.TabStop = False
        Me.txtOperadorFechamento.Tag = "OBRIGATORIO"
        Me.txtOperadorFechamento.Text = "FULANO DE TAL"
        '
        'txtDataFechamento
        '
        Me.txtDataFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataFechamento.BackColor = System.Drawing.Color.White
        Me.txtDataFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataFechamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDataFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtDataFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtDataFechamento.Location = New System.Drawing.Point(136, 120)
        Me.txtDataFechamento.MaxLength = 20
        Me.txtDataFechamento.MostrarMensagem = True
        Me.txtDataFechamento.Name = "txtDataFechamento"
        Me.txtDataFechamento.ReadOnly = True
        Me.txtDataFechamento.Size = New System.Drawing.Size(144, 20)
        Me.txtDataFechamento.TabIndex = 3
        Me.txtDataFechamento.TabStop = False
        Me.txtDataFechamento.Tag = "OBRIGATORIO"
        Me.txtDataFechamento.Text = "10/10/2005 17:56:28"
        '
        'txtOperadorAbertura
        '
        Me.txtOperadorAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorAbertura.BackColor = System.Drawing.Color.White
        Me.txtOperadorAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtOperadorAbertura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtOperadorAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtOperadorAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtOperadorAbertura.Location = New System.Drawing.Point(136, 24)
        Me.txtOperadorAbertura.MaxLength = 20
        Me.txtOperadorAbertura.MostrarMensagem = True
        Me.txtOperadorAbertura.Name = "txtOperadorAbertura"
        Me.txtOperadorAbertura.ReadOnly = True
        Me.txtOperadorAbertura.Size = New System.Drawing.Size(144, 20)
        Me.txtOperadorAbertura.TabIndex = 0
        Me.txtOperadorAbertura.TabStop = False
        Me.txtOperadorAbertura.Tag = "OBRIGATORIO"
        Me.txtOperadorAbertura.Text = "CICLANO DE TAL"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtFechamento)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtPeriodo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCaixa)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtTroco)
        Me.GroupBox2.Controls.Add(Me.lblSangria)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(312, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 152)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Outras Informacoes"
        '
        'txtFechamento
        '
        Me.txtFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFechamento.BackColor = System.Drawing.Color.White
        Me.txtFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFechamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtFechamento.Location = New System.Drawing.Point(104, 120)
        Me.txtFechamento.MaxLength = 20
        Me.txtFechamento.MostrarMensagem = True
        Me.txtFechamento.Name = "txtFechamento"
        Me.txtFechamento.ReadOnly = True
        Me.txtFechamento.Size = New System.Drawing.Size(88, 20)
        Me.txtFechamento.TabIndex = 27
        Me.txtFechamento.TabStop = False
        Me.txtFechamento.Tag = "OBRIGATORIO"
        Me.txtFechamento.Text = "1"
        Me.txtFechamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Fechamento:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPeriodo
        '
        Me.txtPeriodo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodo.BackColor = System.Drawing.Color.White
        Me.txtPeriodo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPeriodo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtPeriodo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtPeriodo.Location = New System.Drawing.Point(104, 88)
        Me.txtPeriodo.MaxLength = 20
        Me.txtPeriodo.MostrarMensagem = True
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.ReadOnly = True
        Me.txtPeriodo.Size = New System.Drawing.Size(88, 20)
        Me.txtPeriodo.TabIndex = 25
        Me.txtPeriodo.TabStop = False
        Me.txtPeriodo.Tag = "OBRIGATORIO"
        Me.txtPeriodo.Text = "2"
        Me.txtPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Periodo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCaixa
        '
        Me.txtCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.BackColor = System.Drawing.Color.White
        Me.txtCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtCaixa.Location = New System.Drawing.Point(104, 56)
        Me.txtCaixa.MaxLength = 20
        Me.txtCaixa.MostrarMensagem = True
        Me.txtCaixa.Name = "txtCaixa"
        Me.txtCaixa.ReadOnly = True
        Me.txtCaixa.Size = New System.Drawing.Size(88, 20)
        Me.txtCaixa.TabIndex = 23
        Me.txtCaixa.TabStop = False
        Me.txtCaixa.Tag = "OBRIGATORIO"
        Me.txtCaixa.Text = "3"
        Me.txtCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Caixa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTroco
        '
        Me.txtTroco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTroco.BackColor = System.Drawing.Color.White
        Me.txtTroco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTroco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTroco.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTroco.ForeColor = System.Drawing.Color.Navy
        Me.txtTroco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtTroco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtTroco.Location = New System.Drawing.Point(104, 24)
        Me.txtTroco.MaxLength = 20
        Me.txtTroco.MostrarMensagem = True
        Me.txtTroco.Name = "txtTroco"
        Me.txtTroco.ReadOnly = True
        Me.txtTroco.Size = New System.Drawing.Size(88, 20)
        Me.txtTroco.TabIndex = 21
        Me.txtTroco.TabStop = False
        Me.txtTroco.Tag = "OBRIGATORIO"
        Me.txtTroco.Text = "0,00"
        Me.txtTroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSangria
        '
        Me.lblSangria.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSangria.ForeColor = System.Drawing.Color.Navy
        Me.lblSangria.Location = New System.Drawing.Point(12, 168)
        Me.lblSangria.Name = "lblSangria"
        Me.lblSangria.Size = New System.Drawing.Size(96, 20)
        Me.lblSangria.TabIndex = 20
        Me.lblSangria.Text = "Sangria"
        Me.lblSangria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Troco Inicio:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cbFormaPagamento)
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.btAdicionar)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        '
        'cbFormaPagamento
        '
        Me.cbFormaPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPagamento.Font = New System.Drawing.Font("Tahoma", 25.0!)
        Me.cbFormaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPagamento.Location = New System.Drawing.Point(8, 8)
        Me.cbFormaPagamento.MaxLength = 2
        Me.cbFormaPagamento.Name = "cbFormaPagamento"
        Me.cbFormaPagamento.Size = New System.Drawing.Size(512, 49)
        Me.cbFormaPagamento.TabIndex = 11
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnFecha_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnFechaConfirmaValor_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnOK_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnFim_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(531, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(236, 493)
        Me.GroupBoxTeclado_Touch.TabIndex = 10
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'btnFecha_Touch
        '
        Me.btnFecha_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFecha_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnFecha_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnFecha_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFecha_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFecha_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFecha_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFecha_Touch.Appearance.Options.UseBackColor = True
        Me.btnFecha_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFecha_Touch.Appearance.Options.UseFont = True
        Me.btnFecha_Touch.Appearance.Options.UseForeColor = True
        Me.btnFecha_Touch.Appearance.Options.UseTextOptions = True
        Me.btnFecha_Touch.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnFecha_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFecha_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFecha_Touch.Location = New System.Drawing.Point(16, 424)
        Me.btnFecha_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFecha_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFecha_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFecha_Touch.Name = "btnFecha_Touch"
        Me.btnFecha_Touch.Size = New System.Drawing.Size(96, 56)
        Me.btnFecha_Touch.TabIndex = 484
        Me.btnFecha_Touch.Text = "Fecha Caixa"
        '
        'btnFechaConfirmaValor_Touch
        '
        Me.btnFechaConfirmaValor_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechaConfirmaValor_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnFechaConfirmaValor_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnFechaConfirmaValor_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFechaConfirmaValor_Touch.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnFechaConfirmaValor_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFechaConfirmaValor_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFechaConfirmaValor_Touch.Appearance.Options.UseBackColor = True
        Me.btnFechaConfirmaValor_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFechaConfirmaValor_Touch.Appearance.Options.UseFont = True
        Me.btnFechaConfirmaValor_Touch.Appearance.Options.UseForeColor = True
        Me.btnFechaConfirmaValor_Touch.Appearance.Options.UseTextOptions = True
        Me.btnFechaConfirmaValor_Touch.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnFechaConfirmaValor_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFechaConfirmaValor_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFechaConfirmaValor_Touch.Location = New System.Drawing.Point(128, 424)
        Me.btnFechaConfirmaValor_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFechaConfirmaValor_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFechaConfirmaValor_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFechaConfirmaValor_Touch.Name = "btnFechaConfirmaValor_Touch"
        Me.btnFechaConfirmaValor_Touch.Size = New System.Drawing.Size(96, 56)
        Me.btnFechaConfirmaValor_Touch.TabIndex = 483
        Me.btnFechaConfirmaValor_Touch.Text = "Fecha Confirmando Valores"
        '
        'btnOK_Touch
        '
        Me.btnOK_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOK_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOK_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOK_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOK_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOK_Touch.Appearance.Options.UseBackColor = True
        Me.btnOK_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOK_Touch.Appearance.Options.UseFont = True
        Me.btnOK_Touch.Appearance.Options.UseForeColor = True
        Me.btnOK_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnOK_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnOK_Touch.Location = New System.Drawing.Point(160, 354)
        Me.btnOK_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnOK_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOK_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOK_Touch.Name = "btnOK_Touch"
        Me.btnOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnOK_Touch.TabIndex = 482
        Me.btnOK_Touch.Text = "Ok"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFim_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFim_Touch.Location = New System.Drawing.Point(16, 354)
        Me.btnFim_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 481
        Me.btnFim_Touch.Text = "Fim"
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 11)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(224, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 64)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2, Me.RepositoryItemCalcEdit2, Me.RepositoryItemDateEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(512, 432)
        Me.GridControl1.TabIndex = 2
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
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
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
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
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 24.0!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaTipoPagamento, Me.ColunaTotalCaixa, Me.ColunaValorApurado, Me.ColunaCartao, Me.ColunaTicket, Me.ColRetirada, Me.ColunaValorRetirada, Me.ColInformativo_Cancelamento})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaTotalCaixa, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.ColunaValorApurado, "{0:n2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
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
        '
        'ColunaTipoPagamento
        '
        Me.ColunaTipoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTipoPagamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseFont = True
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTipoPagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTipoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTipoPagamento.AppearanceHeader.Options.UseFont = True
        Me.ColunaTipoPagamento.Caption = "Forma de Pagto"
        Me.ColunaTipoPagamento.FieldName = "Tipo Pagamento"
        Me.ColunaTipoPagamento.Name = "ColunaTipoPagamento"
        Me.ColunaTipoPagamento.OptionsColumn.AllowEdit = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowFocus = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowMove = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipoPagamento.OptionsColumn.ReadOnly = True
        Me.ColunaTipoPagamento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTipoPagamento.OptionsFilter.AllowFilter = False
        Me.ColunaTipoPagamento.Visible = True
        Me.ColunaTipoPagamento.VisibleIndex = 0
        Me.ColunaTipoPagamento.Width = 337
        '
        'ColunaTotalCaixa
        '
        Me.ColunaTotalCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTotalCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseFont = True
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotalCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotalCaixa.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTotalCaixa.AppearanceHeader.Options.UseFont = True
        Me.ColunaTotalCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotalCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotalCaixa.Caption = "Total em Caixa"
        Me.ColunaTotalCaixa.DisplayFormat.FormatString = "n2"
        Me.ColunaTotalCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotalCaixa.FieldName = "Total"
        Me.ColunaTotalCaixa.Name = "ColunaTotalCaixa"
        Me.ColunaTotalCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowMove = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotalCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaTotalCaixa.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTotalCaixa.OptionsFilter.AllowFilter = False
        Me.ColunaTotalCaixa.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Total", "{0:n2}")})
        Me.ColunaTotalCaixa.Width = 163
        '
        'ColunaValorApurado
        '
        Me.ColunaValorApurado.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorApurado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorApurado.AppearanceCell.Options.UseFont = True
        Me.ColunaValorApurado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorApurado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorApurado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorApurado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorApurado.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorApurado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorApurado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorApurado.Caption = "Valor Apurado"
        Me.ColunaValorApurado.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.ColunaValorApurado.DisplayFormat.FormatString = "n2"
        Me.ColunaValorApurado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValorApurado.FieldName = "Valor Apurado"
        Me.ColunaValorApurado.Name = "ColunaValorApurado"
        Me.ColunaValorApurado.OptionsColumn.AllowMove = False
        Me.ColunaValorApurado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValorApurado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorApurado.OptionsFilter.AllowFilter = False
        Me.ColunaValorApurado.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Valor Apurado", "{0:n2}")})
        Me.ColunaValorApurado.Visible = True
        Me.ColunaValorApurado.VisibleIndex = 1
        Me.ColunaValorApurado.Width = 173
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        Me.RepositoryItemCalcEdit2.NullText = "0"
        Me.RepositoryItemCalcEdit2.NullValuePrompt = "0"
        '
        'ColunaCartao
        '
        Me.ColunaCartao.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaCartao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCartao.AppearanceCell.Options.UseFont = True
        Me.ColunaCartao.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCartao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCartao.AppearanceHeader.Options.UseFont = True
        Me.ColunaCartao.Caption = "Cartão"
        Me.ColunaCartao.FieldName = "Cartão"
        Me.ColunaCartao.Name = "ColunaCartao"
        Me.ColunaCartao.OptionsColumn.AllowEdit = False
        Me.ColunaCartao.OptionsColumn.AllowFocus = False
        Me.ColunaCartao.OptionsColumn.AllowMove = False
        Me.ColunaCartao.OptionsColumn.ReadOnly = True
        Me.ColunaCartao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCartao.OptionsFilter.AllowFilter = False
        '
        'ColunaTicket
        '
        Me.ColunaTicket.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaTicket.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTicket.AppearanceCell.Options.UseFont = True
        Me.ColunaTicket.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTicket.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTicket.AppearanceHeader.Options.UseFont = True
        Me.ColunaTicket.Caption = "Ticket"
        Me.ColunaTicket.FieldName = "Ticket"
        Me.ColunaTicket.Name = "ColunaTicket"
        Me.ColunaTicket.OptionsColumn.AllowEdit = False
        Me.ColunaTicket.OptionsColumn.AllowFocus = False
        Me.ColunaTicket.OptionsColumn.AllowMove = False
        Me.ColunaTicket.OptionsColumn.ReadOnly = True
        Me.ColunaTicket.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTicket.OptionsFilter.AllowFilter = False
        '
        'ColRetirada
        '
        Me.ColRetirada.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColRetirada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColRetirada.AppearanceCell.Options.UseFont = True
        Me.ColRetirada.AppearanceCell.Options.UseForeColor = True
        Me.ColRetirada.AppearanceCell.Options.UseTextOptions = True
        Me.ColRetirada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColRetirada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColRetirada.AppearanceHeader.Options.UseFont = True
        Me.ColRetirada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColRetirada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColRetirada.Caption = "Retirada"
        Me.ColRetirada.FieldName = "Retirada"
        Me.ColRetirada.Name = "ColRetirada"
        Me.ColRetirada.OptionsColumn.AllowEdit = False
        Me.ColRetirada.OptionsColumn.AllowFocus = False
        Me.ColRetirada.OptionsColumn.AllowMove = False
        Me.ColRetirada.OptionsColumn.ReadOnly = True
        Me.ColRetirada.OptionsFilter.AllowAutoFilter = False
        Me.ColRetirada.OptionsFilter.AllowFilter = False
        '
        'ColunaValorRetirada
        '
        Me.ColunaValorRetirada.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorRetirada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorRetirada.AppearanceCell.Options.UseFont = True
        Me.ColunaValorRetirada.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorRetirada.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorRetirada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorRetirada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaValorRetirada.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorRetirada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorRetirada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorRetirada.Caption = "Valor Retirada"
        Me.ColunaValorRetirada.FieldName = "Valor Retirada"
        Me.ColunaValorRetirada.Name = "ColunaValorRetirada"
        Me.ColunaValorRetirada.OptionsColumn.AllowEdit = False
        Me.ColunaValorRetirada.OptionsColumn.AllowFocus = False
        Me.ColunaValorRetirada.OptionsColumn.AllowMove = False
        Me.ColunaValorRetirada.OptionsColumn.ReadOnly = True
        Me.ColunaValorRetirada.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorRetirada.OptionsFilter.AllowFilter = False
        '
        'ColInformativo_Cancelamento
        '
        Me.ColInformativo_Cancelamento.Caption = "Informativo_Cancelamento"
        Me.ColInformativo_Cancelamento.FieldName = "Informativo_Cancelamento"
        Me.ColInformativo_Cancelamento.Name = "ColInformativo_Cancelamento"
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'btAdicionar
        '
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(216, 471)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(70, 22)
        Me.btAdicionar.TabIndex = 463
        Me.btAdicionar.Text = "Adicionar"
        Me.btAdicionar.UseVisualStyleBackColor = False
        Me.btAdicionar.Visible = False
        '
        'chkCartaoTouch
        '
        Me.chkCartaoTouch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCartaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.chkCartaoTouch.Image = Nothing
        Me.chkCartaoTouch.Location = New System.Drawing.Point(272, 11)
        Me.chkCartaoTouch.Name = "chkCartaoTouch"
        Me.chkCartaoTouch.Size = New System.Drawing.Size(63, 16)
        Me.chkCartaoTouch.TabIndex = 457
        Me.chkCartaoTouch.Text = "Cartao"
        Me.chkCartaoTouch.Visible = False
        '
        'chkTicketTouch
        '
        Me.chkTicketTouch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTicketTouch.ForeColor = System.Drawing.Color.Navy
        Me.chkTicketTouch.Image = Nothing
        Me.chkTicketTouch.Location = New System.Drawing.Point(344, 11)
        Me.chkTicketTouch.Name = "chkTicketTouch"
        Me.chkTicketTouch.Size = New System.Drawing.Size(63, 16)
        Me.chkTicketTouch.TabIndex = 458
        Me.chkTicketTouch.Text = "Ticket"
        Me.chkTicketTouch.Visible = False
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetornoTouch.ForeColor = System.Drawing.Color.Navy
        Me.lblRetornoTouch.Location = New System.Drawing.Point(416, 9)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(112, 20)
        Me.lblRetornoTouch.TabIndex = 460
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuFim, Me.btnMenuFecha, Me.btnMenuFechaConfirmando, Me.BarStaticItem1, Me.lblBarraSuperior, Me.btnMenuFechaConfirmandoSemVisualizar, Me.btnMenuBaixarEstoque, Me.btnMenuImprimeAuditoria})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 40
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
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
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.lblBarraSuperior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 1
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFecha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechaConfirmando), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechaConfirmandoSemVisualizar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBaixarEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeAuditoria)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuFecha
        '
        Me.btnMenuFecha.Caption = "Fechar"
        Me.btnMenuFecha.Id = 19
        Me.btnMenuFecha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuFecha.Name = "btnMenuFecha"
        Me.btnMenuFecha.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuFechaConfirmando
        '
        Me.btnMenuFechaConfirmando.Caption = "Fechar Confirmando Valores"
        Me.btnMenuFechaConfirmando.Id = 34
        Me.btnMenuFechaConfirmando.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuFechaConfirmando.Name = "btnMenuFechaConfirmando"
        '
        'btnMenuFechaConfirmandoSemVisualizar
        '
        Me.btnMenuFechaConfirmandoSemVisualizar.Caption = "Fechar Confirmando Valores Sem Visualizar"
        Me.btnMenuFechaConfirmandoSemVisualizar.Id = 37
        Me.btnMenuFechaConfirmandoSemVisualizar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFechaConfirmandoSemVisualizar.Name = "btnMenuFechaConfirmandoSemVisualizar"
        '
        'btnMenuBaixarEstoque
        '
        Me.btnMenuBaixarEstoque.Caption = "Baixar Estoque"
        Me.btnMenuBaixarEstoque.Id = 38
        Me.btnMenuBaixarEstoque.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuBaixarEstoque.Name = "btnMenuBaixarEstoque"
        Me.btnMenuBaixarEstoque.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuImprimeAuditoria
        '
        Me.btnMenuImprimeAuditoria.Caption = "Imprimir Auditoria"
        Me.btnMenuImprimeAuditoria.Id = 39
        Me.btnMenuImprimeAuditoria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuImprimeAuditoria.Name = "btnMenuImprimeAuditoria"
        Me.btnMenuImprimeAuditoria.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lblBarraSuperior
        '
        Me.lblBarraSuperior.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.lblBarraSuperior.Id = 36
        Me.lblBarraSuperior.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarraSuperior.ItemAppearance.Normal.Options.UseFont = True
        Me.lblBarraSuperior.Name = "lblBarraSuperior"
        Me.lblBarraSuperior.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarStaticItem1.Caption = "                                                                       "
        Me.BarStaticItem1.Id = 35
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblAguarde.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAguarde.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(81, 233)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(632, 69)
        Me.lblAguarde.TabIndex = 517
        Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
        Me.lblAguarde.Visible = False
        '
        'lblMensagem
        '
        Me.lblMensagem.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblMensagem.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblMensagem.Appearance.Font = New System.Drawing.Font("Arial", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblMensagem.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMensagem.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblMensagem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblMensagem.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMensagem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblMensagem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMensagem.Location = New System.Drawing.Point(81, 234)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(632, 69)
        Me.lblMensagem.TabIndex = 518
        Me.lblMensagem.Text = "  Aguarde, fechando o caixa..."
        Me.lblMensagem.Visible = False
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 523
        Me.lblBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(97, 270)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(600, 20)
        Me.pBar.TabIndex = 534
        Me.pBar.Value = 20
        Me.pBar.Visible = False
        '
        'FRM_Fechamento_Caixa_New
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.pBar)
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.chkTicketTouch)
        Me.Controls.Add(Me.chkCartaoTouch)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Fechamento_Caixa_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamento de Caixa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
