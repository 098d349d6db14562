Partial Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Portaria))
        Me.pboxFoto = New System.Windows.Forms.PictureBox()
        Me.pbFotoOriginal = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblConsumMulher = New System.Windows.Forms.Label()
        Me.txtConsumMulher = New Controles.TextoNumerico()
        Me.lblConsumHomem = New System.Windows.Forms.Label()
        Me.txtConsumHomem = New Controles.TextoNumerico()
        Me.txtIngressoGerado = New Controles.TextoNumerico()
        Me.txtNomeIngressoGerado = New Controles.TextoNumerico()
        Me.lblIngressoGerado = New System.Windows.Forms.Label()
        Me.chkCobrarConsumacao = New Stimulsoft.Controls.StiCheckBox()
        Me.txtFidelidade = New Controles.TextoNumerico()
        Me.txtFidelidadeCopia = New System.Windows.Forms.Label()
        Me.txtCodigoIngresso = New Controles.TextoNumerico()
        Me.txtNomeIngresso = New Controles.TextoNumerico()
        Me.txtEmail = New Controles.TextoNumerico()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblNascimento = New System.Windows.Forms.Label()
        Me.txtNascimento = New Controles.TextoNumerico()
        Me.lblUltimaVisita = New System.Windows.Forms.Label()
        Me.txtUltimaVisita = New Controles.TextoNumerico()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtNome = New Controles.TextoNumerico()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.lblCartao = New System.Windows.Forms.Label()
        Me.lblCodigoIngresso = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblDDD = New System.Windows.Forms.Label()
        Me.lblFidelidade = New System.Windows.Forms.Label()
        Me.chkHomem = New Stimulsoft.Controls.StiCheckBox()
        Me.chkMulher = New Stimulsoft.Controls.StiCheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuGravarCartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGerarCartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoFidelidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCartoesCadastrados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProcuraClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaOperacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCapturaFoto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTestaCamera = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpBox02 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.grpBox01 = New System.Windows.Forms.GroupBox()
        Me.txtCartao = New Controles.TextoNumerico()
        Me.txtRG = New Controles.TextoNumerico()
        CType(Me.pboxFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFotoOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpBox02.SuspendLayout()
        Me.grpBox01.SuspendLayout()
        Me.SuspendLayout()
        '
        'pboxFoto
        '
        Me.pboxFoto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pboxFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxFoto.Image = CType(resources.GetObject("pboxFoto.Image"), System.Drawing.Image)
        Me.pboxFoto.Location = New System.Drawing.Point(6, 12)
        Me.pboxFoto.Name = "pboxFoto"
        Me.pboxFoto.Size = New System.Drawing.Size(214, 214)
        Me.pboxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxFoto.TabIndex = 425
        Me.pboxFoto.TabStop = False
        '
        'pbFotoOriginal
        '
        Me.pbFotoOriginal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pbFotoOriginal.Image = CType(resources.GetObject("pbFotoOriginal.Image"), System.Drawing.Image)
        Me.pbFotoOriginal.Location = New System.Drawing.Point(6, 14)
        Me.pbFotoOriginal.Name = "pbFotoOriginal"
        Me.pbFotoOriginal.Size = New System.Drawing.Size(214, 214)
        Me.pbFotoOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFotoOriginal.TabIndex = 428
        Me.pbFotoOriginal.TabStop = False
        Me.pbFotoOriginal.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(6, 11)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(214, 214)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFoto})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        '
        'colFoto
        '
        Me.colFoto.Caption = "Foto"
        Me.colFoto.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFoto.FieldName = "Foto"
        Me.colFoto.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(925, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 26)
        Me.Button1.TabIndex = 429
        Me.Button1.Text = "Simula 10.000"
        Me.Button1.Visible = False
        '
        'lblConsumMulher
        '
        Me.lblConsumMulher.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumMulher.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumMulher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConsumMulher.Location = New System.Drawing.Point(23, 355)
        Me.lblConsumMulher.Name = "lblConsumMulher"
        Me.lblConsumMulher.Size = New System.Drawing.Size(180, 32)
        Me.lblConsumMulher.TabIndex = 399
        Me.lblConsumMulher.Text = "Consumação Mulher"
        Me.lblConsumMulher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConsumMulher
        '
        Me.txtConsumMulher.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtConsumMulher.BackColor = System.Drawing.Color.White
        Me.txtConsumMulher.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtConsumMulher.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtConsumMulher.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtConsumMulher.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumMulher.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumMulher.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtConsumMulher.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtConsumMulher.Location = New System.Drawing.Point(23, 390)
        Me.txtConsumMulher.MaxLength = 10
        Me.txtConsumMulher.MostrarMensagem = True
        Me.txtConsumMulher.Name = "txtConsumMulher"
        Me.txtConsumMulher.ReadOnly = True
        Me.txtConsumMulher.Size = New System.Drawing.Size(180, 32)
        Me.txtConsumMulher.TabIndex = 1
        Me.txtConsumMulher.TabStop = False
        Me.txtConsumMulher.Text = "50,00"
        '
        'lblConsumHomem
        '
        Me.lblConsumHomem.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumHomem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumHomem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConsumHomem.Location = New System.Drawing.Point(23, 282)
        Me.lblConsumHomem.Name = "lblConsumHomem"
        Me.lblConsumHomem.Size = New System.Drawing.Size(180, 32)
        Me.lblConsumHomem.TabIndex = 397
        Me.lblConsumHomem.Text = "Consumação Homem"
        Me.lblConsumHomem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConsumHomem
        '
        Me.txtConsumHomem.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtConsumHomem.BackColor = System.Drawing.Color.White
        Me.txtConsumHomem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtConsumHomem.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtConsumHomem.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtConsumHomem.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumHomem.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumHomem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtConsumHomem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtConsumHomem.Location = New System.Drawing.Point(23, 320)
        Me.txtConsumHomem.MaxLength = 10
        Me.txtConsumHomem.MostrarMensagem = True
        Me.txtConsumHomem.Name = "txtConsumHomem"
        Me.txtConsumHomem.ReadOnly = True
        Me.txtConsumHomem.Size = New System.Drawing.Size(180, 32)
        Me.txtConsumHomem.TabIndex = 0
        Me.txtConsumHomem.TabStop = False
        Me.txtConsumHomem.Text = "50,00"
        '
        'txtIngressoGerado
        '
        Me.txtIngressoGerado.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtIngressoGerado.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtIngressoGerado.BackColor = System.Drawing.Color.White
        Me.txtIngressoGerado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtIngressoGerado.Enabled = False
        Me.txtIngressoGerado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtIngressoGerado.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtIngressoGerado.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIngressoGerado.ForeColor = System.Drawing.Color.Navy
        Me.txtIngressoGerado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtIngressoGerado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtIngressoGerado.Location = New System.Drawing.Point(93, 422)
        Me.txtIngressoGerado.MaxLength = 8
        Me.txtIngressoGerado.MostrarMensagem = True
        Me.txtIngressoGerado.Name = "txtIngressoGerado"
        Me.txtIngressoGerado.ReadOnly = True
        Me.txtIngressoGerado.Size = New System.Drawing.Size(88, 32)
        Me.txtIngressoGerado.TabIndex = 439
        Me.txtIngressoGerado.Text = "2"
        '
        'txtNomeIngressoGerado
        '
        Me.txtNomeIngressoGerado.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtNomeIngressoGerado.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeIngressoGerado.BackColor = System.Drawing.Color.White
        Me.txtNomeIngressoGerado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNomeIngressoGerado.Enabled = False
        Me.txtNomeIngressoGerado.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeIngressoGerado.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtNomeIngressoGerado.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIngressoGerado.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeIngressoGerado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtNomeIngressoGerado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNomeIngressoGerado.Location = New System.Drawing.Point(189, 422)
        Me.txtNomeIngressoGerado.MaxLength = 100
        Me.txtNomeIngressoGerado.MostrarMensagem = True
        Me.txtNomeIngressoGerado.Name = "txtNomeIngressoGerado"
        Me.txtNomeIngressoGerado.ReadOnly = True
        Me.txtNomeIngressoGerado.Size = New System.Drawing.Size(280, 32)
        Me.txtNomeIngressoGerado.TabIndex = 440
        Me.txtNomeIngressoGerado.TabStop = False
        Me.txtNomeIngressoGerado.Text = "ENTRADA FEMININA"
        '
        'lblIngressoGerado
        '
        Me.lblIngressoGerado.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIngressoGerado.BackColor = System.Drawing.Color.Transparent
        Me.lblIngressoGerado.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngressoGerado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIngressoGerado.Location = New System.Drawing.Point(12, 422)
        Me.lblIngressoGerado.Name = "lblIngressoGerado"
        Me.lblIngressoGerado.Size = New System.Drawing.Size(88, 32)
        Me.lblIngressoGerado.TabIndex = 441
        Me.lblIngressoGerado.Text = "Ing. Ger.:"
        Me.lblIngressoGerado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCobrarConsumacao
        '
        Me.chkCobrarConsumacao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkCobrarConsumacao.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobrarConsumacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCobrarConsumacao.Image = Nothing
        Me.chkCobrarConsumacao.Location = New System.Drawing.Point(93, 326)
        Me.chkCobrarConsumacao.Name = "chkCobrarConsumacao"
        Me.chkCobrarConsumacao.Size = New System.Drawing.Size(192, 32)
        Me.chkCobrarConsumacao.TabIndex = 9
        Me.chkCobrarConsumacao.Text = "Cobrar Consumação"
        '
        'txtFidelidade
        '
        Me.txtFidelidade.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtFidelidade.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade.BackColor = System.Drawing.Color.White
        Me.txtFidelidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtFidelidade.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtFidelidade.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtFidelidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtFidelidade.Location = New System.Drawing.Point(357, 15)
        Me.txtFidelidade.MaxLength = 8
        Me.txtFidelidade.MostrarMensagem = True
        Me.txtFidelidade.Name = "txtFidelidade"
        Me.txtFidelidade.Size = New System.Drawing.Size(112, 32)
        Me.txtFidelidade.TabIndex = 1
        Me.txtFidelidade.Text = "12345678"
        '
        'txtFidelidadeCopia
        '
        Me.txtFidelidadeCopia.Location = New System.Drawing.Point(930, 99)
        Me.txtFidelidadeCopia.Name = "txtFidelidadeCopia"
        Me.txtFidelidadeCopia.Size = New System.Drawing.Size(88, 16)
        Me.txtFidelidadeCopia.TabIndex = 438
        Me.txtFidelidadeCopia.Text = "Fidelidade Copia"
        Me.txtFidelidadeCopia.Visible = False
        '
        'txtCodigoIngresso
        '
        Me.txtCodigoIngresso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCodigoIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoIngresso.BackColor = System.Drawing.Color.White
        Me.txtCodigoIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCodigoIngresso.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtCodigoIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtCodigoIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCodigoIngresso.Location = New System.Drawing.Point(93, 369)
        Me.txtCodigoIngresso.MaxLength = 8
        Me.txtCodigoIngresso.MostrarMensagem = True
        Me.txtCodigoIngresso.Name = "txtCodigoIngresso"
        Me.txtCodigoIngresso.Size = New System.Drawing.Size(88, 32)
        Me.txtCodigoIngresso.TabIndex = 12
        Me.txtCodigoIngresso.Text = "3"
        '
        'txtNomeIngresso
        '
        Me.txtNomeIngresso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtNomeIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeIngresso.BackColor = System.Drawing.Color.White
        Me.txtNomeIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNomeIngresso.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtNomeIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtNomeIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNomeIngresso.Location = New System.Drawing.Point(189, 369)
        Me.txtNomeIngresso.MaxLength = 100
        Me.txtNomeIngresso.MostrarMensagem = True
        Me.txtNomeIngresso.Name = "txtNomeIngresso"
        Me.txtNomeIngresso.ReadOnly = True
        Me.txtNomeIngresso.Size = New System.Drawing.Size(280, 32)
        Me.txtNomeIngresso.TabIndex = 13
        Me.txtNomeIngresso.TabStop = False
        Me.txtNomeIngresso.Text = "ENTRADA MASCULINA"
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtEmail.Location = New System.Drawing.Point(93, 280)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(376, 32)
        Me.txtEmail.TabIndex = 8
        Me.txtEmail.Text = "fulano@empresa.example"
        '
        'txtDDD
        '
        Me.txtDDD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.BackColor = System.Drawing.Color.White
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtDDD.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDDD.Location = New System.Drawing.Point(413, 227)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(56, 32)
        Me.txtDDD.TabIndex = 7
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTelefone
        '
        Me.lblTelefone.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(12, 227)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 32)
        Me.lblTelefone.TabIndex = 431
        Me.lblTelefone.Text = "Telef.:"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtTelefone.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtTelefone.Location = New System.Drawing.Point(93, 227)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(232, 32)
        Me.txtTelefone.TabIndex = 6
        Me.txtTelefone.Text = "5550123"
        '
        'lblNascimento
        '
        Me.lblNascimento.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNascimento.BackColor = System.Drawing.Color.Transparent
        Me.lblNascimento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNascimento.Location = New System.Drawing.Point(12, 174)
        Me.lblNascimento.Name = "lblNascimento"
        Me.lblNascimento.Size = New System.Drawing.Size(72, 32)
        Me.lblNascimento.TabIndex = 429
        Me.lblNascimento.Text = "Nasc.:"
        Me.lblNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNascimento
        '
        Me.txtNascimento.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtNascimento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNascimento.BackColor = System.Drawing.Color.White
        Me.txtNascimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNascimento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNascimento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtNascimento.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNascimento.ForeColor = System.Drawing.Color.Navy
        Me.txtNascimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.DDMMAAAA
        Me.txtNascimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNascimento.Location = New System.Drawing.Point(93, 174)
        Me.txtNascimento.MaxLength = 10
        Me.txtNascimento.MostrarMensagem = True
        Me.txtNascimento.Name = "txtNascimento"
        Me.txtNascimento.Size = New System.Drawing.Size(120, 32)
        Me.txtNascimento.TabIndex = 4
        Me.txtNascimento.Text = "10/10/2005"
        '
        'lblUltimaVisita
        '
        Me.lblUltimaVisita.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblUltimaVisita.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimaVisita.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaVisita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUltimaVisita.Location = New System.Drawing.Point(238, 174)
        Me.lblUltimaVisita.Name = "lblUltimaVisita"
        Me.lblUltimaVisita.Size = New System.Drawing.Size(116, 32)
        Me.lblUltimaVisita.TabIndex = 427
        Me.lblUltimaVisita.Text = "Última Visita:"
        Me.lblUltimaVisita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUltimaVisita
        '
        Me.txtUltimaVisita.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtUltimaVisita.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUltimaVisita.BackColor = System.Drawing.Color.White
        Me.txtUltimaVisita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtUltimaVisita.Enabled = False
        Me.txtUltimaVisita.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUltimaVisita.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtUltimaVisita.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUltimaVisita.ForeColor = System.Drawing.Color.Navy
        Me.txtUltimaVisita.Formatacao = Controles.TextoNumerico.TipoFormatacao.DDMMAAAA
        Me.txtUltimaVisita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtUltimaVisita.Location = New System.Drawing.Point(349, 174)
        Me.txtUltimaVisita.MaxLength = 10
        Me.txtUltimaVisita.MostrarMensagem = True
        Me.txtUltimaVisita.Name = "txtUltimaVisita"
        Me.txtUltimaVisita.ReadOnly = True
        Me.txtUltimaVisita.Size = New System.Drawing.Size(120, 32)
        Me.txtUltimaVisita.TabIndex = 5
        Me.txtUltimaVisita.TabStop = False
        Me.txtUltimaVisita.Text = "10/10/2005"
        '
        'lblNome
        '
        Me.lblNome.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNome.Location = New System.Drawing.Point(12, 121)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(72, 32)
        Me.lblNome.TabIndex = 425
        Me.lblNome.Text = "Nome:"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtNome.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNome.Location = New System.Drawing.Point(93, 121)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(376, 32)
        Me.txtNome.TabIndex = 3
        Me.txtNome.Text = "FULANO DE TAL"
        '
        'lblRG
        '
        Me.lblRG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRG.BackColor = System.Drawing.Color.Transparent
        Me.lblRG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRG.Location = New System.Drawing.Point(12, 68)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(72, 32)
        Me.lblRG.TabIndex = 423
        Me.lblRG.Text = "RG:"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCartao
        '
        Me.lblCartao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCartao.BackColor = System.Drawing.Color.Transparent
        Me.lblCartao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCartao.Location = New System.Drawing.Point(12, 14)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Size = New System.Drawing.Size(72, 32)
        Me.lblCartao.TabIndex = 395
        Me.lblCartao.Text = "Cartão:"
        Me.lblCartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoIngresso
        '
        Me.lblCodigoIngresso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCodigoIngresso.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoIngresso.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoIngresso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoIngresso.Location = New System.Drawing.Point(12, 369)
        Me.lblCodigoIngresso.Name = "lblCodigoIngresso"
        Me.lblCodigoIngresso.Size = New System.Drawing.Size(88, 32)
        Me.lblCodigoIngresso.TabIndex = 437
        Me.lblCodigoIngresso.Text = "Ingresso:"
        Me.lblCodigoIngresso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(12, 282)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 32)
        Me.lblEmail.TabIndex = 435
        Me.lblEmail.Text = "E-mail:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDDD
        '
        Me.lblDDD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(361, 227)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(72, 32)
        Me.lblDDD.TabIndex = 433
        Me.lblDDD.Text = "DDD:"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFidelidade
        '
        Me.lblFidelidade.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFidelidade.BackColor = System.Drawing.Color.Transparent
        Me.lblFidelidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFidelidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFidelidade.Location = New System.Drawing.Point(265, 14)
        Me.lblFidelidade.Name = "lblFidelidade"
        Me.lblFidelidade.Size = New System.Drawing.Size(96, 32)
        Me.lblFidelidade.TabIndex = 421
        Me.lblFidelidade.Text = "Fidelidade:"
        Me.lblFidelidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHomem
        '
        Me.chkHomem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkHomem.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHomem.Image = Nothing
        Me.chkHomem.Location = New System.Drawing.Point(292, 326)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Size = New System.Drawing.Size(96, 32)
        Me.chkHomem.TabIndex = 10
        Me.chkHomem.Text = "Homem"
        '
        'chkMulher
        '
        Me.chkMulher.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkMulher.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMulher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMulher.Image = Nothing
        Me.chkMulher.Location = New System.Drawing.Point(391, 326)
        Me.chkMulher.Name = "chkMulher"
        Me.chkMulher.Size = New System.Drawing.Size(78, 32)
        Me.chkMulher.TabIndex = 11
        Me.chkMulher.Text = "Mulher"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bematechchefpreto
        Me.PictureBox2.Location = New System.Drawing.Point(480, 473)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(287, 43)
        Me.PictureBox2.TabIndex = 429
        Me.PictureBox2.TabStop = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuGravarCartao, Me.btnMenuGerarCartao, Me.btnMenuFocoFidelidade, Me.btnMenuCartoesCadastrados, Me.btnMenuProcuraClientes, Me.btnMenuCancelaOperacao, Me.btnMenuCapturaFoto, Me.btnMenuTestaCamera})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 29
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
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravarCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGerarCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoFidelidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCartoesCadastrados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcuraClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaOperacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCapturaFoto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTestaCamera)})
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
        'btnMenuGravarCartao
        '
        Me.btnMenuGravarCartao.Caption = "Gravar Cartão"
        Me.btnMenuGravarCartao.Id = 21
        Me.btnMenuGravarCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGravarCartao.Name = "btnMenuGravarCartao"
        Me.btnMenuGravarCartao.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuGerarCartao
        '
        Me.btnMenuGerarCartao.Caption = "Gerar Cartões"
        Me.btnMenuGerarCartao.Id = 22
        Me.btnMenuGerarCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGerarCartao.Name = "btnMenuGerarCartao"
        Me.btnMenuGerarCartao.ShortcutKeyDisplayString = "F5"
        '
        'btnMenuFocoFidelidade
        '
        Me.btnMenuFocoFidelidade.Caption = "Foco no Campo Fidelidade"
        Me.btnMenuFocoFidelidade.Id = 23
        Me.btnMenuFocoFidelidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuFocoFidelidade.Name = "btnMenuFocoFidelidade"
        Me.btnMenuFocoFidelidade.ShortcutKeyDisplayString = "F6"
        '
        'btnMenuCartoesCadastrados
        '
        Me.btnMenuCartoesCadastrados.Caption = "Procurar Cartões"
        Me.btnMenuCartoesCadastrados.Id = 24
        Me.btnMenuCartoesCadastrados.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.btnMenuCartoesCadastrados.Name = "btnMenuCartoesCadastrados"
        Me.btnMenuCartoesCadastrados.ShortcutKeyDisplayString = "Ctrl + O"
        '
        'btnMenuProcuraClientes
        '
        Me.btnMenuProcuraClientes.Caption = "Procurar Clientes"
        Me.btnMenuProcuraClientes.Id = 25
        Me.btnMenuProcuraClientes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuProcuraClientes.Name = "btnMenuProcuraClientes"
        Me.btnMenuProcuraClientes.ShortcutKeyDisplayString = "F7"
        '
        'btnMenuCancelaOperacao
        '
        Me.btnMenuCancelaOperacao.Caption = "Cancelar Operação"
        Me.btnMenuCancelaOperacao.Id = 26
        Me.btnMenuCancelaOperacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancelaOperacao.Name = "btnMenuCancelaOperacao"
        Me.btnMenuCancelaOperacao.ShortcutKeyDisplayString = "F8"
        '
        'btnMenuCapturaFoto
        '
        Me.btnMenuCapturaFoto.Caption = "Capturar &Foto"
        Me.btnMenuCapturaFoto.Id = 27
        Me.btnMenuCapturaFoto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuCapturaFoto.Name = "btnMenuCapturaFoto"
        Me.btnMenuCapturaFoto.ShortcutKeyDisplayString = "F10"
        '
        'btnMenuTestaCamera
        '
        Me.btnMenuTestaCamera.Caption = "&Testar Camera"
        Me.btnMenuTestaCamera.Id = 28
        Me.btnMenuTestaCamera.Name = "btnMenuTestaCamera"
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 575)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 538)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 538)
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
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'LabelControl6
        '
        Me.LabelControl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(3, 557)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 19)
        Me.LabelControl6.TabIndex = 435
        Me.LabelControl6.Text = "Operador:"
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraOperador.Location = New System.Drawing.Point(64, 557)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(730, 19)
        Me.lblBarraOperador.TabIndex = 436
        Me.lblBarraOperador.Text = "FULANO"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.grpBox02)
        Me.GroupBox1.Controls.Add(Me.grpBox01)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtFidelidadeCopia)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(770, 510)
        Me.GroupBox1.TabIndex = 435
        Me.GroupBox1.TabStop = False
        '
        'grpBox02
        '
        Me.grpBox02.Controls.Add(Me.pboxFoto)
        Me.grpBox02.Controls.Add(Me.Button2)
        Me.grpBox02.Controls.Add(Me.lblConsumMulher)
        Me.grpBox02.Controls.Add(Me.Button3)
        Me.grpBox02.Controls.Add(Me.txtConsumHomem)
        Me.grpBox02.Controls.Add(Me.GridControl1)
        Me.grpBox02.Controls.Add(Me.txtConsumMulher)
        Me.grpBox02.Controls.Add(Me.pbFotoOriginal)
        Me.grpBox02.Controls.Add(Me.lblConsumHomem)
        Me.grpBox02.Location = New System.Drawing.Point(515, 8)
        Me.grpBox02.Name = "grpBox02"
        Me.grpBox02.Size = New System.Drawing.Size(230, 461)
        Me.grpBox02.TabIndex = 442
        Me.grpBox02.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 238)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 26)
        Me.Button2.TabIndex = 435
        Me.Button2.TabStop = False
        Me.Button2.Text = "Tirar Foto"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(129, 238)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 26)
        Me.Button3.TabIndex = 436
        Me.Button3.TabStop = False
        Me.Button3.Text = "Procurar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'grpBox01
        '
        Me.grpBox01.Controls.Add(Me.txtCartao)
        Me.grpBox01.Controls.Add(Me.txtRG)
        Me.grpBox01.Controls.Add(Me.txtUltimaVisita)
        Me.grpBox01.Controls.Add(Me.chkHomem)
        Me.grpBox01.Controls.Add(Me.txtNome)
        Me.grpBox01.Controls.Add(Me.txtIngressoGerado)
        Me.grpBox01.Controls.Add(Me.txtNascimento)
        Me.grpBox01.Controls.Add(Me.txtNomeIngressoGerado)
        Me.grpBox01.Controls.Add(Me.txtTelefone)
        Me.grpBox01.Controls.Add(Me.chkCobrarConsumacao)
        Me.grpBox01.Controls.Add(Me.chkMulher)
        Me.grpBox01.Controls.Add(Me.txtFidelidade)
        Me.grpBox01.Controls.Add(Me.txtDDD)
        Me.grpBox01.Controls.Add(Me.txtEmail)
        Me.grpBox01.Controls.Add(Me.txtCodigoIngresso)
        Me.grpBox01.Controls.Add(Me.txtNomeIngresso)
        Me.grpBox01.Controls.Add(Me.lblCartao)
        Me.grpBox01.Controls.Add(Me.lblRG)
        Me.grpBox01.Controls.Add(Me.lblNome)
        Me.grpBox01.Controls.Add(Me.lblCodigoIngresso)
        Me.grpBox01.Controls.Add(Me.lblEmail)
        Me.grpBox01.Controls.Add(Me.lblNascimento)
        Me.grpBox01.Controls.Add(Me.lblIngressoGerado)
        Me.grpBox01.Controls.Add(Me.lblTelefone)
        Me.grpBox01.Controls.Add(Me.lblUltimaVisita)
        Me.grpBox01.Controls.Add(Me.lblDDD)
        Me.grpBox01.Controls.Add(Me.lblFidelidade)
        Me.grpBox01.Location = New System.Drawing.Point(12, 8)
        Me.grpBox01.Name = "grpBox01"
        Me.grpBox01.Size = New System.Drawing.Size(486, 461)
        Me.grpBox01.TabIndex = 441
        Me.grpBox01.TabStop = False
        '
        'txtCartao
        '
        Me.txtCartao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCartao.BackColor = System.Drawing.Color.White
        Me.txtCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCartao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtCartao.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Variável
        Me.txtCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCartao.Location = New System.Drawing.Point(93, 15)
        Me.txtCartao.MaxLength = 14
        Me.txtCartao.MostrarMensagem = True
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.Size = New System.Drawing.Size(168, 32)
        Me.txtCartao.TabIndex = 0
        '
        'txtRG
        '
        Me.txtRG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtRG.BackColor = System.Drawing.Color.White
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.Padrão
        Me.txtRG.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtRG.Location = New System.Drawing.Point(93, 68)
        Me.txtRG.MaxLength = 50
        Me.txtRG.MostrarMensagem = True
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(376, 32)
        Me.txtRG.TabIndex = 2
        '
        'FRM_Cadastro_Portaria
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Portaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Portaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pboxFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFotoOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.grpBox02.ResumeLayout(False)
        Me.grpBox02.PerformLayout()
        Me.grpBox01.ResumeLayout(False)
        Me.grpBox01.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
