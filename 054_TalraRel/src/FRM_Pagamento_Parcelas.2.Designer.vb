Partial Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Parcelas))
        Me.lblNome = New System.Windows.Forms.Label
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblNumeroChequeBoleto = New System.Windows.Forms.Label
        Me.lblCarteira = New System.Windows.Forms.Label
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.txtNome12 = New Controles.TextoNumerico
        Me.txtNome11 = New Controles.TextoNumerico
        Me.txtNome10 = New Controles.TextoNumerico
        Me.txtNome9 = New Controles.TextoNumerico
        Me.txtNome8 = New Controles.TextoNumerico
        Me.txtNome7 = New Controles.TextoNumerico
        Me.txtNome6 = New Controles.TextoNumerico
        Me.txtNome5 = New Controles.TextoNumerico
        Me.txtNome4 = New Controles.TextoNumerico
        Me.txtNome3 = New Controles.TextoNumerico
        Me.txtNome2 = New Controles.TextoNumerico
        Me.txtNome1 = New Controles.TextoNumerico
        Me.txtTelefone12 = New Controles.TextoNumerico
        Me.txtTelefone11 = New Controles.TextoNumerico
        Me.txtTelefone10 = New Controles.TextoNumerico
        Me.txtTelefone9 = New Controles.TextoNumerico
        Me.txtTelefone8 = New Controles.TextoNumerico
        Me.txtTelefone7 = New Controles.TextoNumerico
        Me.txtTelefone6 = New Controles.TextoNumerico
        Me.txtTelefone5 = New Controles.TextoNumerico
        Me.txtTelefone4 = New Controles.TextoNumerico
        Me.txtTelefone3 = New Controles.TextoNumerico
        Me.txtTelefone2 = New Controles.TextoNumerico
        Me.txtTelefone1 = New Controles.TextoNumerico
        Me.txtBanco12 = New Controles.TextoNumerico
        Me.txtBanco11 = New Controles.TextoNumerico
        Me.txtBanco10 = New Controles.TextoNumerico
        Me.txtBanco9 = New Controles.TextoNumerico
        Me.txtBanco8 = New Controles.TextoNumerico
        Me.txtBanco7 = New Controles.TextoNumerico
        Me.txtBanco6 = New Controles.TextoNumerico
        Me.txtBanco5 = New Controles.TextoNumerico
        Me.txtBanco4 = New Controles.TextoNumerico
        Me.txtBanco3 = New Controles.TextoNumerico
        Me.txtBanco2 = New Controles.TextoNumerico
        Me.txtBanco1 = New Controles.TextoNumerico
        Me.txtValor12 = New Controles.TextoNumerico
        Me.txtValor11 = New Controles.TextoNumerico
        Me.txtValor10 = New Controles.TextoNumerico
        Me.txtValor9 = New Controles.TextoNumerico
        Me.txtValor8 = New Controles.TextoNumerico
        Me.txtValor7 = New Controles.TextoNumerico
        Me.txtValor6 = New Controles.TextoNumerico
        Me.txtValor5 = New Controles.TextoNumerico
        Me.txtValor4 = New Controles.TextoNumerico
        Me.txtValor3 = New Controles.TextoNumerico
        Me.txtValor2 = New Controles.TextoNumerico
        Me.txtValor1 = New Controles.TextoNumerico
        Me.txtCheque12 = New Controles.TextoNumerico
        Me.txtCheque11 = New Controles.TextoNumerico
        Me.txtCheque10 = New Controles.TextoNumerico
        Me.txtCheque9 = New Controles.TextoNumerico
        Me.txtCheque8 = New Controles.TextoNumerico
        Me.txtCheque7 = New Controles.TextoNumerico
        Me.txtCheque6 = New Controles.TextoNumerico
        Me.txtCheque5 = New Controles.TextoNumerico
        Me.txtCheque4 = New Controles.TextoNumerico
        Me.txtCheque3 = New Controles.TextoNumerico
        Me.txtCheque2 = New Controles.TextoNumerico
        Me.txtCheque1 = New Controles.TextoNumerico
        Me.txtData1 = New DevExpress.XtraEditors.DateEdit
        Me.txtData12 = New DevExpress.XtraEditors.DateEdit
        Me.txtData4 = New DevExpress.XtraEditors.DateEdit
        Me.txtData3 = New DevExpress.XtraEditors.DateEdit
        Me.txtData2 = New DevExpress.XtraEditors.DateEdit
        Me.txtData6 = New DevExpress.XtraEditors.DateEdit
        Me.txtData11 = New DevExpress.XtraEditors.DateEdit
        Me.txtData10 = New DevExpress.XtraEditors.DateEdit
        Me.txtData9 = New DevExpress.XtraEditors.DateEdit
        Me.txtData8 = New DevExpress.XtraEditors.DateEdit
        Me.txtData7 = New DevExpress.XtraEditors.DateEdit
        Me.txtData5 = New DevExpress.XtraEditors.DateEdit
        Me.lblParcela1 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela2 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela3 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela4 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela5 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela6 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela7 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela8 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela9 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela10 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela11 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela12 = New DevExpress.XtraEditors.LabelControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuGaveta = New DevExpress.XtraBars.BarSubItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.txtData1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData12.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData9.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData8.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData5.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNome.ForeColor = System.Drawing.Color.Navy
        Me.lblNome.Location = New System.Drawing.Point(456, 61)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(56, 16)
        Me.lblNome.TabIndex = 101
        Me.lblNome.Text = "RG"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(376, 61)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 16)
        Me.lblTelefone.TabIndex = 100
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumeroChequeBoleto
        '
        Me.lblNumeroChequeBoleto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroChequeBoleto.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroChequeBoleto.Location = New System.Drawing.Point(208, 61)
        Me.lblNumeroChequeBoleto.Name = "lblNumeroChequeBoleto"
        Me.lblNumeroChequeBoleto.Size = New System.Drawing.Size(72, 16)
        Me.lblNumeroChequeBoleto.TabIndex = 97
        Me.lblNumeroChequeBoleto.Text = "Banco"
        Me.lblNumeroChequeBoleto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCarteira
        '
        Me.lblCarteira.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCarteira.ForeColor = System.Drawing.Color.Navy
        Me.lblCarteira.Location = New System.Drawing.Point(296, 61)
        Me.lblCarteira.Name = "lblCarteira"
        Me.lblCarteira.Size = New System.Drawing.Size(80, 16)
        Me.lblCarteira.TabIndex = 98
        Me.lblCarteira.Text = "Nº Cheque"
        Me.lblCarteira.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(128, 61)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 96
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblData
        '
        Me.lblData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblData.ForeColor = System.Drawing.Color.Navy
        Me.lblData.Location = New System.Drawing.Point(40, 61)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(56, 16)
        Me.lblData.TabIndex = 95
        Me.lblData.Text = "Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome12
        '
        Me.txtNome12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome12.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome12.ForeColor = System.Drawing.Color.Navy
        Me.txtNome12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome12.Location = New System.Drawing.Point(456, 435)
        Me.txtNome12.MaxLength = 100
        Me.txtNome12.MostrarMensagem = True
        Me.txtNome12.Name = "txtNome12"
        Me.txtNome12.Size = New System.Drawing.Size(160, 20)
        Me.txtNome12.TabIndex = 70
        Me.txtNome12.Text = "EMPRESA EXEMPLO"
        Me.txtNome12.Visible = False
        '
        'txtNome11
        '
        Me.txtNome11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome11.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome11.ForeColor = System.Drawing.Color.Navy
        Me.txtNome11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome11.Location = New System.Drawing.Point(456, 403)
        Me.txtNome11.MaxLength = 100
        Me.txtNome11.MostrarMensagem = True
        Me.txtNome11.Name = "txtNome11"
        Me.txtNome11.Size = New System.Drawing.Size(160, 20)
        Me.txtNome11.TabIndex = 64
        Me.txtNome11.Text = "EMPRESA EXEMPLO"
        Me.txtNome11.Visible = False
        '
        'txtNome10
        '
        Me.txtNome10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome10.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome10.ForeColor = System.Drawing.Color.Navy
        Me.txtNome10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome10.Location = New System.Drawing.Point(456, 371)
        Me.txtNome10.MaxLength = 100
        Me.txtNome10.MostrarMensagem = True
        Me.txtNome10.Name = "txtNome10"
        Me.txtNome10.Size = New System.Drawing.Size(160, 20)
        Me.txtNome10.TabIndex = 58
        Me.txtNome10.Text = "EMPRESA EXEMPLO"
        Me.txtNome10.Visible = False
        '
        'txtNome9
        '
        Me.txtNome9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome9.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome9.ForeColor = System.Drawing.Color.Navy
        Me.txtNome9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome9.Location = New System.Drawing.Point(456, 339)
        Me.txtNome9.MaxLength = 100
        Me.txtNome9.MostrarMensagem = True
        Me.txtNome9.Name = "txtNome9"
        Me.txtNome9.Size = New System.Drawing.Size(160, 20)
        Me.txtNome9.TabIndex = 52
        Me.txtNome9.Text = "EMPRESA EXEMPLO"
        Me.txtNome9.Visible = False
        '
        'txtNome8
        '
        Me.txtNome8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome8.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome8.ForeColor = System.Drawing.Color.Navy
        Me.txtNome8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome8.Location = New System.Drawing.Point(456, 307)
        Me.txtNome8.MaxLength = 100
        Me.txtNome8.MostrarMensagem = True
        Me.txtNome8.Name = "txtNome8"
        Me.txtNome8.Size = New System.Drawing.Size(160, 20)
        Me.txtNome8.TabIndex = 46
        Me.txtNome8.Text = "EMPRESA EXEMPLO"
        Me.txtNome8.Visible = False
        '
        'txtNome7
        '
        Me.txtNome7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome7.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome7.ForeColor = System.Drawing.Color.Navy
        Me.txtNome7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome7.Location = New System.Drawing.Point(456, 275)
        Me.txtNome7.MaxLength = 100
        Me.txtNome7.MostrarMensagem = True
        Me.txtNome7.Name = "txtNome7"
        Me.txtNome7.Size = New System.Drawing.Size(160, 20)
        Me.txtNome7.TabIndex = 40
        Me.txtNome7.Text = "EMPRESA EXEMPLO"
        Me.txtNome7.Visible = False
        '
        'txtNome6
        '
        Me.txtNome6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome6.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome6.ForeColor = System.Drawing.Color.Navy
        Me.txtNome6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome6.Location = New System.Drawing.Point(456, 243)
        Me.txtNome6.MaxLength = 100
        Me.txtNome6.MostrarMensagem = True
        Me.txtNome6.Name = "txtNome6"
        Me.txtNome6.Size = New System.Drawing.Size(160, 20)
        Me.txtNome6.TabIndex = 34
        Me.txtNome6.Text = "EMPRESA EXEMPLO"
        Me.txtNome6.Visible = False
        '
        'txtNome5
        '
        Me.txtNome5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome5.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome5.ForeColor = System.Drawing.Color.Navy
        Me.txtNome5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome5.Location = New System.Drawing.Point(456, 211)
        Me.txtNome5.MaxLength = 100
        Me.txtNome5.MostrarMensagem = True
        Me.txtNome5.Name = "txtNome5"
        Me.txtNome5.Size = New System.Drawing.Size(160, 20)
        Me.txtNome5.TabIndex = 28
        Me.txtNome5.Text = "EMPRESA EXEMPLO"
        Me.txtNome5.Visible = False
        '
        'txtNome4
        '
        Me.txtNome4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome4.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome4.ForeColor = System.Drawing.Color.Navy
        Me.txtNome4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome4.Location = New System.Drawing.Point(456, 179)
        Me.txtNome4.MaxLength = 100
        Me.txtNome4.MostrarMensagem = True
        Me.txtNome4.Name = "txtNome4"
        Me.txtNome4.Size = New System.Drawing.Size(160, 20)
        Me.txtNome4.TabIndex = 22
        Me.txtNome4.Text = "EMPRESA EXEMPLO"
        Me.txtNome4.Visible = False
        '
        'txtNome3
        '
        Me.txtNome3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome3.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome3.ForeColor = System.Drawing.Color.Navy
        Me.txtNome3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome3.Location = New System.Drawing.Point(456, 147)
        Me.txtNome3.MaxLength = 100
        Me.txtNome3.MostrarMensagem = True
        Me.txtNome3.Name = "txtNome3"
        Me.txtNome3.Size = New System.Drawing.Size(160, 20)
        Me.txtNome3.TabIndex = 16
        Me.txtNome3.Text = "EMPRESA EXEMPLO"
        Me.txtNome3.Visible = False
        '
        'txtNome2
        '
        Me.txtNome2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome2.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome2.ForeColor = System.Drawing.Color.Navy
        Me.txtNome2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome2.Location = New System.Drawing.Point(456, 115)
        Me.txtNome2.MaxLength = 100
        Me.txtNome2.MostrarMensagem = True
        Me.txtNome2.Name = "txtNome2"
        Me.txtNome2.Size = New System.Drawing.Size(160, 20)
        Me.txtNome2.TabIndex = 10
        Me.txtNome2.Text = "EMPRESA EXEMPLO"
        Me.txtNome2.Visible = False
        '
        'txtNome1
        '
        Me.txtNome1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtNome1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome1.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtNome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome1.ForeColor = System.Drawing.Color.Navy
        Me.txtNome1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtNome1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtNome1.Location = New System.Drawing.Point(456, 83)
        Me.txtNome1.MaxLength = 100
        Me.txtNome1.MostrarMensagem = True
        Me.txtNome1.Name = "txtNome1"
        Me.txtNome1.Size = New System.Drawing.Size(160, 20)
        Me.txtNome1.TabIndex = 4
        Me.txtNome1.Text = "EMPRESA EXEMPLO"
        '
        'txtTelefone12
        '
        Me.txtTelefone12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone12.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone12.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone12.Location = New System.Drawing.Point(376, 435)
        Me.txtTelefone12.MaxLength = 50
        Me.txtTelefone12.MostrarMensagem = True
        Me.txtTelefone12.Name = "txtTelefone12"
        Me.txtTelefone12.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone12.TabIndex = 69
        Me.txtTelefone12.Text = "5550100"
        Me.txtTelefone12.Visible = False
        '
        'txtTelefone11
        '
        Me.txtTelefone11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone11.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone11.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone11.Location = New System.Drawing.Point(376, 403)
        Me.txtTelefone11.MaxLength = 50
        Me.txtTelefone11.MostrarMensagem = True
        Me.txtTelefone11.Name = "txtTelefone11"
        Me.txtTelefone11.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone11.TabIndex = 63
        Me.txtTelefone11.Text = "5550100"
        Me.txtTelefone11.Visible = False
        '
        'txtTelefone10
        '
        Me.txtTelefone10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone10.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone10.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone10.Location = New System.Drawing.Point(376, 371)
        Me.txtTelefone10.MaxLength = 50
        Me.txtTelefone10.MostrarMensagem = True
        Me.txtTelefone10.Name = "txtTelefone10"
        Me.txtTelefone10.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone10.TabIndex = 57
        Me.txtTelefone10.Text = "5550100"
        Me.txtTelefone10.Visible = False
        '
        'txtTelefone9
        '
        Me.txtTelefone9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone9.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone9.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone9.Location = New System.Drawing.Point(376, 339)
        Me.txtTelefone9.MaxLength = 50
        Me.txtTelefone9.MostrarMensagem = True
        Me.txtTelefone9.Name = "txtTelefone9"
        Me.txtTelefone9.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone9.TabIndex = 51
        Me.txtTelefone9.Text = "5550100"
        Me.txtTelefone9.Visible = False
        '
        'txtTelefone8
        '
        Me.txtTelefone8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone8.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone8.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone8.Location = New System.Drawing.Point(376, 307)
        Me.txtTelefone8.MaxLength = 50
        Me.txtTelefone8.MostrarMensagem = True
        Me.txtTelefone8.Name = "txtTelefone8"
        Me.txtTelefone8.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone8.TabIndex = 45
        Me.txtTelefone8.Text = "5550100"
        Me.txtTelefone8.Visible = False
        '
        'txtTelefone7
        '
        Me.txtTelefone7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone7.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone7.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone7.Location = New System.Drawing.Point(376, 275)
        Me.txtTelefone7.MaxLength = 50
        Me.txtTelefone7.MostrarMensagem = True
        Me.txtTelefone7.Name = "txtTelefone7"
        Me.txtTelefone7.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone7.TabIndex = 39
        Me.txtTelefone7.Text = "5550100"
        Me.txtTelefone7.Visible = False
        '
        'txtTelefone6
        '
        Me.txtTelefone6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone6.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone6.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone6.Location = New System.Drawing.Point(376, 243)
        Me.txtTelefone6.MaxLength = 50
        Me.txtTelefone6.MostrarMensagem = True
        Me.txtTelefone6.Name = "txtTelefone6"
        Me.txtTelefone6.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone6.TabIndex = 33
        Me.txtTelefone6.Text = "5550100"
        Me.txtTelefone6.Visible = False
        '
        'txtTelefone5
        '
        Me.txtTelefone5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone5.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone5.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone5.Location = New System.Drawing.Point(376, 211)
        Me.txtTelefone5.MaxLength = 50
        Me.txtTelefone5.MostrarMensagem = True
        Me.txtTelefone5.Name = "txtTelefone5"
        Me.txtTelefone5.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone5.TabIndex = 27
        Me.txtTelefone5.Text = "5550100"
        Me.txtTelefone5.Visible = False
        '
        'txtTelefone4
        '
        Me.txtTelefone4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone4.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone4.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone4.Location = New System.Drawing.Point(376, 179)
        Me.txtTelefone4.MaxLength = 50
        Me.txtTelefone4.MostrarMensagem = True
        Me.txtTelefone4.Name = "txtTelefone4"
        Me.txtTelefone4.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone4.TabIndex = 21
        Me.txtTelefone4.Text = "5550100"
        Me.txtTelefone4.Visible = False
        '
        'txtTelefone3
        '
        Me.txtTelefone3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone3.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone3.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone3.Location = New System.Drawing.Point(376, 147)
        Me.txtTelefone3.MaxLength = 50
        Me.txtTelefone3.MostrarMensagem = True
        Me.txtTelefone3.Name = "txtTelefone3"
        Me.txtTelefone3.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone3.TabIndex = 15
        Me.txtTelefone3.Text = "5550100"
        Me.txtTelefone3.Visible = False
        '
        'txtTelefone2
        '
        Me.txtTelefone2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone2.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone2.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone2.Location = New System.Drawing.Point(376, 115)
        Me.txtTelefone2.MaxLength = 50
        Me.txtTelefone2.MostrarMensagem = True
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone2.TabIndex = 9
        Me.txtTelefone2.Text = "5550100"
        Me.txtTelefone2.Visible = False
        '
        'txtTelefone1
        '
        Me.txtTelefone1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtTelefone1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone1.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtTelefone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone1.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtTelefone1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTelefone1.Location = New System.Drawing.Point(376, 83)
        Me.txtTelefone1.MaxLength = 50
        Me.txtTelefone1.MostrarMensagem = True
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone1.TabIndex = 3
        Me.txtTelefone1.Text = "5550100"
        '
        'txtBanco12
        '
        Me.txtBanco12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco12.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco12.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco12.Location = New System.Drawing.Point(208, 435)
        Me.txtBanco12.MaxLength = 50
        Me.txtBanco12.MostrarMensagem = True
        Me.txtBanco12.Name = "txtBanco12"
        Me.txtBanco12.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco12.TabIndex = 67
        Me.txtBanco12.Text = "654123"
        Me.txtBanco12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco12.Visible = False
        '
        'txtBanco11
        '
        Me.txtBanco11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco11.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco11.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco11.Location = New System.Drawing.Point(208, 403)
        Me.txtBanco11.MaxLength = 50
        Me.txtBanco11.MostrarMensagem = True
        Me.txtBanco11.Name = "txtBanco11"
        Me.txtBanco11.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco11.TabIndex = 61
        Me.txtBanco11.Text = "654123"
        Me.txtBanco11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco11.Visible = False
        '
        'txtBanco10
        '
        Me.txtBanco10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco10.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco10.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco10.Location = New System.Drawing.Point(208, 371)
        Me.txtBanco10.MaxLength = 50
        Me.txtBanco10.MostrarMensagem = True
        Me.txtBanco10.Name = "txtBanco10"
        Me.txtBanco10.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco10.TabIndex = 55
        Me.txtBanco10.Text = "654123"
        Me.txtBanco10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco10.Visible = False
        '
        'txtBanco9
        '
        Me.txtBanco9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco9.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco9.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco9.Location = New System.Drawing.Point(208, 339)
        Me.txtBanco9.MaxLength = 50
        Me.txtBanco9.MostrarMensagem = True
        Me.txtBanco9.Name = "txtBanco9"
        Me.txtBanco9.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco9.TabIndex = 49
        Me.txtBanco9.Text = "654123"
        Me.txtBanco9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco9.Visible = False
        '
        'txtBanco8
        '
        Me.txtBanco8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco8.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco8.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco8.Location = New System.Drawing.Point(208, 307)
        Me.txtBanco8.MaxLength = 50
        Me.txtBanco8.MostrarMensagem = True
        Me.txtBanco8.Name = "txtBanco8"
        Me.txtBanco8.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco8.TabIndex = 43
        Me.txtBanco8.Text = "654123"
        Me.txtBanco8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco8.Visible = False
        '
        'txtBanco7
        '
        Me.txtBanco7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco7.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco7.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco7.Location = New System.Drawing.Point(208, 275)
        Me.txtBanco7.MaxLength = 50
        Me.txtBanco7.MostrarMensagem = True
        Me.txtBanco7.Name = "txtBanco7"
        Me.txtBanco7.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco7.TabIndex = 37
        Me.txtBanco7.Text = "654123"
        Me.txtBanco7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco7.Visible = False
        '
        'txtBanco6
        '
        Me.txtBanco6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco6.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco6.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco6.Location = New System.Drawing.Point(208, 243)
        Me.txtBanco6.MaxLength = 50
        Me.txtBanco6.MostrarMensagem = True
        Me.txtBanco6.Name = "txtBanco6"
        Me.txtBanco6.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco6.TabIndex = 31
        Me.txtBanco6.Text = "654123"
        Me.txtBanco6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco6.Visible = False
        '
        'txtBanco5
        '
        Me.txtBanco5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco5.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco5.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco5.Location = New System.Drawing.Point(208, 211)
        Me.txtBanco5.MaxLength = 50
        Me.txtBanco5.MostrarMensagem = True
        Me.txtBanco5.Name = "txtBanco5"
        Me.txtBanco5.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco5.TabIndex = 25
        Me.txtBanco5.Text = "654123"
        Me.txtBanco5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco5.Visible = False
        '
        'txtBanco4
        '
        Me.txtBanco4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco4.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco4.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco4.Location = New System.Drawing.Point(208, 179)
        Me.txtBanco4.MaxLength = 50
        Me.txtBanco4.MostrarMensagem = True
        Me.txtBanco4.Name = "txtBanco4"
        Me.txtBanco4.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco4.TabIndex = 19
        Me.txtBanco4.Text = "654123"
        Me.txtBanco4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco4.Visible = False
        '
        'txtBanco3
        '
        Me.txtBanco3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco3.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco3.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco3.Location = New System.Drawing.Point(208, 147)
        Me.txtBanco3.MaxLength = 50
        Me.txtBanco3.MostrarMensagem = True
        Me.txtBanco3.Name = "txtBanco3"
        Me.txtBanco3.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco3.TabIndex = 13
        Me.txtBanco3.Text = "654123"
        Me.txtBanco3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco3.Visible = False
        '
        'txtBanco2
        '
        Me.txtBanco2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco2.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco2.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco2.Location = New System.Drawing.Point(208, 115)
        Me.txtBanco2.MaxLength = 50
        Me.txtBanco2.MostrarMensagem = True
        Me.txtBanco2.Name = "txtBanco2"
        Me.txtBanco2.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco2.TabIndex = 7
        Me.txtBanco2.Text = "654123"
        Me.txtBanco2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco2.Visible = False
        '
        'txtBanco1
        '
        Me.txtBanco1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtBanco1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco1.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtBanco1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco1.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtBanco1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtBanco1.Location = New System.Drawing.Point(208, 83)
        Me.txtBanco1.MaxLength = 50
        Me.txtBanco1.MostrarMensagem = True
        Me.txtBanco1.Name = "txtBanco1"
        Me.txtBanco1.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco1.TabIndex = 1
        Me.txtBanco1.Text = "654123"
        Me.txtBanco1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValor12
        '
        Me.txtValor12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor12.Location = New System.Drawing.Point(128, 435)
        Me.txtValor12.MaxLength = 8
        Me.txtValor12.MostrarMensagem = True
        Me.txtValor12.Name = "txtValor12"
        Me.txtValor12.Size = New System.Drawing.Size(70, 20)
        Me.txtValor12.TabIndex = 66
        Me.txtValor12.Text = "100,00"
        Me.txtValor12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor12.Visible = False
        '
        'txtValor11
        '
        Me.txtValor11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor11.Location = New System.Drawing.Point(128, 403)
        Me.txtValor11.MaxLength = 8
        Me.txtValor11.MostrarMensagem = True
        Me.txtValor11.Name = "txtValor11"
        Me.txtValor11.Size = New System.Drawing.Size(70, 20)
        Me.txtValor11.TabIndex = 60
        Me.txtValor11.Text = "100,00"
        Me.txtValor11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor11.Visible = False
        '
        'txtValor10
        '
        Me.txtValor10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor10.Location = New System.Drawing.Point(128, 371)
        Me.txtValor10.MaxLength = 8
        Me.txtValor10.MostrarMensagem = True
        Me.txtValor10.Name = "txtValor10"
        Me.txtValor10.Size = New System.Drawing.Size(70, 20)
        Me.txtValor10.TabIndex = 54
        Me.txtValor10.Text = "100,00"
        Me.txtValor10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor10.Visible = False
        '
        'txtValor9
        '
        Me.txtValor9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor9.Location = New System.Drawing.Point(128, 339)
        Me.txtValor9.MaxLength = 8
        Me.txtValor9.MostrarMensagem = True
        Me.txtValor9.Name = "txtValor9"
        Me.txtValor9.Size = New System.Drawing.Size(70, 20)
        Me.txtValor9.TabIndex = 48
        Me.txtValor9.Text = "100,00"
        Me.txtValor9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor9.Visible = False
        '
        'txtValor8
        '
        Me.txtValor8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor8.Location = New System.Drawing.Point(128, 307)
        Me.txtValor8.MaxLength = 8
        Me.txtValor8.MostrarMensagem = True
        Me.txtValor8.Name = "txtValor8"
        Me.txtValor8.Size = New System.Drawing.Size(70, 20)
        Me.txtValor8.TabIndex = 42
        Me.txtValor8.Text = "100,00"
        Me.txtValor8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor8.Visible = False
        '
        'txtValor7
        '
        Me.txtValor7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor7.Location = New System.Drawing.Point(128, 275)
        Me.txtValor7.MaxLength = 8
        Me.txtValor7.MostrarMensagem = True
        Me.txtValor7.Name = "txtValor7"
        Me.txtValor7.Size = New System.Drawing.Size(70, 20)
        Me.txtValor7.TabIndex = 36
        Me.txtValor7.Text = "100,00"
        Me.txtValor7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor7.Visible = False
        '
        'txtValor6
        '
        Me.txtValor6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor6.Location = New System.Drawing.Point(128, 243)
        Me.txtValor6.MaxLength = 8
        Me.txtValor6.MostrarMensagem = True
        Me.txtValor6.Name = "txtValor6"
        Me.txtValor6.Size = New System.Drawing.Size(70, 20)
        Me.txtValor6.TabIndex = 30
        Me.txtValor6.Text = "100,00"
        Me.txtValor6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor6.Visible = False
        '
        'txtValor5
        '
        Me.txtValor5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor5.Location = New System.Drawing.Point(128, 211)
        Me.txtValor5.MaxLength = 8
        Me.txtValor5.MostrarMensagem = True
        Me.txtValor5.Name = "txtValor5"
        Me.txtValor5.Size = New System.Drawing.Size(70, 20)
        Me.txtValor5.TabIndex = 24
        Me.txtValor5.Text = "100,00"
        Me.txtValor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor5.Visible = False
        '
        'txtValor4
        '
        Me.txtValor4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor4.Location = New System.Drawing.Point(128, 179)
        Me.txtValor4.MaxLength = 8
        Me.txtValor4.MostrarMensagem = True
        Me.txtValor4.Name = "txtValor4"
        Me.txtValor4.Size = New System.Drawing.Size(70, 20)
        Me.txtValor4.TabIndex = 18
        Me.txtValor4.Text = "100,00"
        Me.txtValor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor4.Visible = False
        '
        'txtValor3
        '
        Me.txtValor3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor3.Location = New System.Drawing.Point(128, 147)
        Me.txtValor3.MaxLength = 8
        Me.txtValor3.MostrarMensagem = True
        Me.txtValor3.Name = "txtValor3"
        Me.txtValor3.Size = New System.Drawing.Size(70, 20)
        Me.txtValor3.TabIndex = 12
        Me.txtValor3.Text = "100,00"
        Me.txtValor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor3.Visible = False
        '
        'txtValor2
        '
        Me.txtValor2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor2.Location = New System.Drawing.Point(128, 115)
        Me.txtValor2.MaxLength = 8
        Me.txtValor2.MostrarMensagem = True
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(70, 20)
        Me.txtValor2.TabIndex = 6
        Me.txtValor2.Text = "100,00"
        Me.txtValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor2.Visible = False
        '
        'txtValor1
        '
        Me.txtValor1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor_Monetario_R
        Me.txtValor1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtValor1.Location = New System.Drawing.Point(128, 83)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.MostrarMensagem = True
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(70, 20)
        Me.txtValor1.TabIndex = 0
        Me.txtValor1.Text = "100,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCheque12
        '
        Me.txtCheque12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque12.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque12.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque12.Location = New System.Drawing.Point(296, 435)
        Me.txtCheque12.MaxLength = 50
        Me.txtCheque12.MostrarMensagem = True
        Me.txtCheque12.Name = "txtCheque12"
        Me.txtCheque12.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque12.TabIndex = 68
        Me.txtCheque12.Text = "654123"
        Me.txtCheque12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque12.Visible = False
        '
        'txtCheque11
        '
        Me.txtCheque11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque11.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque11.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque11.Location = New System.Drawing.Point(296, 403)
        Me.txtCheque11.MaxLength = 50
        Me.txtCheque11.MostrarMensagem = True
        Me.txtCheque11.Name = "txtCheque11"
        Me.txtCheque11.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque11.TabIndex = 62
        Me.txtCheque11.Text = "654123"
        Me.txtCheque11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque11.Visible = False
        '
        'txtCheque10
        '
        Me.txtCheque10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque10.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque10.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque10.Location = New System.Drawing.Point(296, 371)
        Me.txtCheque10.MaxLength = 50
        Me.txtCheque10.MostrarMensagem = True
        Me.txtCheque10.Name = "txtCheque10"
        Me.txtCheque10.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque10.TabIndex = 56
        Me.txtCheque10.Text = "654123"
        Me.txtCheque10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque10.Visible = False
        '
        'txtCheque9
        '
        Me.txtCheque9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque9.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque9.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque9.Location = New System.Drawing.Point(296, 339)
        Me.txtCheque9.MaxLength = 50
        Me.txtCheque9.MostrarMensagem = True
        Me.txtCheque9.Name = "txtCheque9"
        Me.txtCheque9.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque9.TabIndex = 50
        Me.txtCheque9.Text = "654123"
        Me.txtCheque9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque9.Visible = False
        '
        'txtCheque8
        '
        Me.txtCheque8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque8.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque8.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque8.Location = New System.Drawing.Point(296, 307)
        Me.txtCheque8.MaxLength = 50
        Me.txtCheque8.MostrarMensagem = True
        Me.txtCheque8.Name = "txtCheque8"
        Me.txtCheque8.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque8.TabIndex = 44
        Me.txtCheque8.Text = "654123"
        Me.txtCheque8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque8.Visible = False
        '
        'txtCheque7
        '
        Me.txtCheque7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque7.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque7.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque7.Location = New System.Drawing.Point(296, 275)
        Me.txtCheque7.MaxLength = 50
        Me.txtCheque7.MostrarMensagem = True
        Me.txtCheque7.Name = "txtCheque7"
        Me.txtCheque7.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque7.TabIndex = 38
        Me.txtCheque7.Text = "654123"
        Me.txtCheque7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque7.Visible = False
        '
        'txtCheque6
        '
        Me.txtCheque6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque6.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque6.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque6.Location = New System.Drawing.Point(296, 243)
        Me.txtCheque6.MaxLength = 50
        Me.txtCheque6.MostrarMensagem = True
        Me.txtCheque6.Name = "txtCheque6"
        Me.txtCheque6.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque6.TabIndex = 32
        Me.txtCheque6.Text = "654123"
        Me.txtCheque6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque6.Visible = False
        '
        'txtCheque5
        '
        Me.txtCheque5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque5.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque5.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque5.Location = New System.Drawing.Point(296, 211)
        Me.txtCheque5.MaxLength = 50
        Me.txtCheque5.MostrarMensagem = True
        Me.txtCheque5.Name = "txtCheque5"
        Me.txtCheque5.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque5.TabIndex = 26
        Me.txtCheque5.Text = "654123"
        Me.txtCheque5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque5.Visible = False
        '
        'txtCheque4
        '
        Me.txtCheque4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque4.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque4.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque4.Location = New System.Drawing.Point(296, 179)
        Me.txtCheque4.MaxLength = 50
        Me.txtCheque4.MostrarMensagem = True
        Me.txtCheque4.Name = "txtCheque4"
        Me.txtCheque4.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque4.TabIndex = 20
        Me.txtCheque4.Text = "654123"
        Me.txtCheque4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque4.Visible = False
        '
        'txtCheque3
        '
        Me.txtCheque3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque3.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque3.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque3.Location = New System.Drawing.Point(296, 147)
        Me.txtCheque3.MaxLength = 50
        Me.txtCheque3.MostrarMensagem = True
        Me.txtCheque3.Name = "txtCheque3"
        Me.txtCheque3.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque3.TabIndex = 14
        Me.txtCheque3.Text = "654123"
        Me.txtCheque3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque3.Visible = False
        '
        'txtCheque2
        '
        Me.txtCheque2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque2.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque2.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque2.Location = New System.Drawing.Point(296, 115)
        Me.txtCheque2.MaxLength = 50
        Me.txtCheque2.MostrarMensagem = True
        Me.txtCheque2.Name = "txtCheque2"
        Me.txtCheque2.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque2.TabIndex = 8
        Me.txtCheque2.Text = "654123"
        Me.txtCheque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque2.Visible = False
        '
        'txtCheque1
        '
        Me.txtCheque1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CinzaDegrade
        Me.txtCheque1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque1.Foco = Controles.TextoNumerico.TipoGotFocus.TextoInteiroZerarCampo
        Me.txtCheque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque1.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
        Me.txtCheque1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCheque1.Location = New System.Drawing.Point(296, 83)
        Me.txtCheque1.MaxLength = 50
        Me.txtCheque1.MostrarMensagem = True
        Me.txtCheque1.Name = "txtCheque1"
        Me.txtCheque1.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque1.TabIndex = 2
        Me.txtCheque1.Text = "654123"
        Me.txtCheque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtData1
        '
        Me.txtData1.EditValue = New Date(2005, 9, 4, 0, 0, 0, 0)
        Me.txtData1.EnterMoveNextControl = True
        Me.txtData1.Location = New System.Drawing.Point(40, 83)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData1.Properties.Appearance.Options.UseForeColor = True
        Me.txtData1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData1.Size = New System.Drawing.Size(80, 20)
        Me.txtData1.TabIndex = 0
        '
        'txtData12
        '
        Me.txtData12.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData12.EnterMoveNextControl = True
        Me.txtData12.Location = New System.Drawing.Point(40, 435)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData12.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData12.Properties.Appearance.Options.UseForeColor = True
        Me.txtData12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData12.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData12.Size = New System.Drawing.Size(80, 20)
        Me.txtData12.TabIndex = 65
        Me.txtData12.Visible = False
        '
        'txtData4
        '
        Me.txtData4.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData4.EnterMoveNextControl = True
        Me.txtData4.Location = New System.Drawing.Point(40, 179)
        Me.txtData4.Name = "txtData4"
        Me.txtData4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData4.Properties.Appearance.Options.UseForeColor = True
        Me.txtData4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData4.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData4.Size = New System.Drawing.Size(80, 20)
        Me.txtData4.TabIndex = 17
        Me.txtData4.Visible = False
        '
        'txtData3
        '
        Me.txtData3.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData3.EnterMoveNextControl = True
        Me.txtData3.Location = New System.Drawing.Point(40, 147)
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData3.Properties.Appearance.Options.UseForeColor = True
        Me.txtData3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData3.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData3.Size = New System.Drawing.Size(80, 20)
        Me.txtData3.TabIndex = 11
        Me.txtData3.Visible = False
        '
        'txtData2
        '
        Me.txtData2.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData2.EnterMoveNextControl = True
        Me.txtData2.Location = New System.Drawing.Point(40, 115)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData2.Properties.Appearance.Options.UseForeColor = True
        Me.txtData2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData2.Size = New System.Drawing.Size(80, 20)
        Me.txtData2.TabIndex = 5
        Me.txtData2.Visible = False
        '
        'txtData6
        '
        Me.txtData6.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData6.EnterMoveNextControl = True
        Me.txtData6.Location = New System.Drawing.Point(40, 243)
        Me.txtData6.Name = "txtData6"
        Me.txtData6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData6.Properties.Appearance.Options.UseForeColor = True
        Me.txtData6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData6.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData6.Size = New System.Drawing.Size(80, 20)
        Me.txtData6.TabIndex = 29
        Me.txtData6.Visible = False
        '
        'txtData11
        '
        Me.txtData11.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData11.EnterMoveNextControl = True
        Me.txtData11.Location = New System.Drawing.Point(40, 403)
        Me.txtData11.Name = "txtData11"
        Me.txtData11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData11.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData11.Properties.Appearance.Options.UseForeColor = True
        Me.txtData11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData11.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData11.Size = New System.Drawing.Size(80, 20)
        Me.txtData11.TabIndex = 59
        Me.txtData11.Visible = False
        '
        'txtData10
        '
        Me.txtData10.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData10.EnterMoveNextControl = True
        Me.txtData10.Location = New System.Drawing.Point(40, 371)
        Me.txtData10.Name = "txtData10"
        Me.txtData10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData10.Properties.Appearance.Options.UseForeColor = True
        Me.txtData10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData10.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData10.Size = New System.Drawing.Size(80, 20)
        Me.txtData10.TabIndex = 53
        Me.txtData10.Visible = False
        '
        'txtData9
        '
        Me.txtData9.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData9.EnterMoveNextControl = True
        Me.txtData9.Location = New System.Drawing.Point(40, 339)
        Me.txtData9.Name = "txtData9"
        Me.txtData9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData9.Properties.Appearance.Options.UseForeColor = True
        Me.txtData9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData9.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData9.Size = New System.Drawing.Size(80, 20)
        Me.txtData9.TabIndex = 47
        Me.txtData9.Visible = False
        '
        'txtData8
        '
        Me.txtData8.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData8.EnterMoveNextControl = True
        Me.txtData8.Location = New System.Drawing.Point(40, 307)
        Me.txtData8.Name = "txtData8"
        Me.txtData8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData8.Properties.Appearance.Options.UseForeColor = True
        Me.txtData8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData8.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData8.Size = New System.Drawing.Size(80, 20)
        Me.txtData8.TabIndex = 41
        Me.txtData8.Visible = False
        '
        'txtData7
        '
        Me.txtData7.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData7.EnterMoveNextControl = True
        Me.txtData7.Location = New System.Drawing.Point(40, 275)
        Me.txtData7.Name = "txtData7"
        Me.txtData7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData7.Properties.Appearance.Options.UseForeColor = True
        Me.txtData7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData7.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData7.Size = New System.Drawing.Size(80, 20)
        Me.txtData7.TabIndex = 35
        Me.txtData7.Visible = False
        '
        'txtData5
        '
        Me.txtData5.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData5.EnterMoveNextControl = True
        Me.txtData5.Location = New System.Drawing.Point(40, 211)
        Me.txtData5.Name = "txtData5"
        Me.txtData5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtData5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData5.Properties.Appearance.Options.UseForeColor = True
        Me.txtData5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData5.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtData5.Size = New System.Drawing.Size(80, 20)
        Me.txtData5.TabIndex = 23
        Me.txtData5.Visible = False
        '
        'lblParcela1
        '
        Me.lblParcela1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela1.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela1.Location = New System.Drawing.Point(8, 80)
        Me.lblParcela1.Name = "lblParcela1"
        Me.lblParcela1.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela1.TabIndex = 107
        Me.lblParcela1.Text = " 1º"
        '
        'lblParcela2
        '
        Me.lblParcela2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela2.Location = New System.Drawing.Point(8, 112)
        Me.lblParcela2.Name = "lblParcela2"
        Me.lblParcela2.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela2.TabIndex = 108
        Me.lblParcela2.Text = " 2º"
        '
        'lblParcela3
        '
        Me.lblParcela3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela3.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela3.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela3.Location = New System.Drawing.Point(8, 144)
        Me.lblParcela3.Name = "lblParcela3"
        Me.lblParcela3.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela3.TabIndex = 109
        Me.lblParcela3.Text = " 3º"
        '
        'lblParcela4
        '
        Me.lblParcela4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela4.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela4.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela4.Location = New System.Drawing.Point(8, 176)
        Me.lblParcela4.Name = "lblParcela4"
        Me.lblParcela4.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela4.TabIndex = 110
        Me.lblParcela4.Text = " 4º"
        '
        'lblParcela5
        '
        Me.lblParcela5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela5.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela5.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela5.Location = New System.Drawing.Point(8, 208)
        Me.lblParcela5.Name = "lblParcela5"
        Me.lblParcela5.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela5.TabIndex = 111
        Me.lblParcela5.Text = " 5º"
        '
        'lblParcela6
        '
        Me.lblParcela6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela6.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela6.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela6.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela6.Location = New System.Drawing.Point(8, 240)
        Me.lblParcela6.Name = "lblParcela6"
        Me.lblParcela6.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela6.TabIndex = 112
        Me.lblParcela6.Text = " 6º"
        '
        'lblParcela7
        '
        Me.lblParcela7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela7.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela7.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela7.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela7.Location = New System.Drawing.Point(8, 272)
        Me.lblParcela7.Name = "lblParcela7"
        Me.lblParcela7.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela7.TabIndex = 113
        Me.lblParcela7.Text = " 7º"
        '
        'lblParcela8
        '
        Me.lblParcela8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela8.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela8.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela8.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela8.Location = New System.Drawing.Point(8, 304)
        Me.lblParcela8.Name = "lblParcela8"
        Me.lblParcela8.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela8.TabIndex = 114
        Me.lblParcela8.Text = " 8º"
        '
        'lblParcela9
        '
        Me.lblParcela9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela9.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela9.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela9.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela9.Location = New System.Drawing.Point(8, 336)
        Me.lblParcela9.Name = "lblParcela9"
        Me.lblParcela9.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela9.TabIndex = 115
        Me.lblParcela9.Text = " 9º"
        '
        'lblParcela10
        '
        Me.lblParcela10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela10.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela10.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela10.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela10.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela10.Location = New System.Drawing.Point(8, 368)
        Me.lblParcela10.Name = "lblParcela10"
        Me.lblParcela10.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela10.TabIndex = 116
        Me.lblParcela10.Text = " 10º"
        '
        'lblParcela11
        '
        Me.lblParcela11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela11.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela11.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela11.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela11.Location = New System.Drawing.Point(8, 400)
        Me.lblParcela11.Name = "lblParcela11"
        Me.lblParcela11.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela11.TabIndex = 117
        Me.lblParcela11.Text = " 11º"
        '
        'lblParcela12
        '
        Me.lblParcela12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela12.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela12.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela12.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela12.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela12.Location = New System.Drawing.Point(8, 432)
        Me.lblParcela12.Name = "lblParcela12"
        Me.lblParcela12.Size = New System.Drawing.Size(616, 28)
        Me.lblParcela12.TabIndex = 118
        Me.lblParcela12.Text = " 12º"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuGaveta, Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 21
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuGaveta, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuGaveta
        '
        Me.cboMenuGaveta.Caption = "&Continua"
        Me.cboMenuGaveta.Id = 0
        Me.cboMenuGaveta.ImageIndex = 2
        Me.cboMenuGaveta.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuGaveta.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuGaveta.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuGaveta.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuGaveta.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuGaveta.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuGaveta.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuGaveta.Name = "cboMenuGaveta"
        Me.cboMenuGaveta.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl1.Size = New System.Drawing.Size(634, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 464)
        Me.BarDockControl2.Size = New System.Drawing.Size(634, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 427)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(634, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 427)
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
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Continua"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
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
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(6, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(616, 3)
        Me.PanelControl1.TabIndex = 123
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Pagamento_Parcelas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(634, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.txtData5)
        Me.Controls.Add(Me.txtData7)
        Me.Controls.Add(Me.txtData8)
        Me.Controls.Add(Me.txtData9)
        Me.Controls.Add(Me.txtData10)
        Me.Controls.Add(Me.txtData11)
        Me.Controls.Add(Me.txtData6)
        Me.Controls.Add(Me.txtData2)
        Me.Controls.Add(Me.txtData3)
        Me.Controls.Add(Me.txtData4)
        Me.Controls.Add(Me.txtData12)
        Me.Controls.Add(Me.txtData1)
        Me.Controls.Add(Me.txtCheque12)
        Me.Controls.Add(Me.txtCheque11)
        Me.Controls.Add(Me.txtCheque10)
        Me.Controls.Add(Me.txtCheque9)
        Me.Controls.Add(Me.txtCheque8)
        Me.Controls.Add(Me.txtCheque7)
        Me.Controls.Add(Me.txtCheque6)
        Me.Controls.Add(Me.txtCheque5)
        Me.Controls.Add(Me.txtCheque4)
        Me.Controls.Add(Me.txtCheque3)
        Me.Controls.Add(Me.txtCheque2)
        Me.Controls.Add(Me.txtCheque1)
        Me.Controls.Add(Me.txtNome12)
        Me.Controls.Add(Me.txtNome11)
        Me.Controls.Add(Me.txtNome10)
        Me.Controls.Add(Me.txtNome9)
        Me.Controls.Add(Me.txtNome8)
        Me.Controls.Add(Me.txtNome7)
        Me.Controls.Add(Me.txtNome6)
        Me.Controls.Add(Me.txtNome5)
        Me.Controls.Add(Me.txtNome4)
        Me.Controls.Add(Me.txtNome3)
        Me.Controls.Add(Me.txtNome2)
        Me.Controls.Add(Me.txtNome1)
        Me.Controls.Add(Me.txtTelefone12)
        Me.Controls.Add(Me.txtTelefone11)
        Me.Controls.Add(Me.txtTelefone10)
        Me.Controls.Add(Me.txtTelefone9)
        Me.Controls.Add(Me.txtTelefone8)
        Me.Controls.Add(Me.txtTelefone7)
        Me.Controls.Add(Me.txtTelefone6)
        Me.Controls.Add(Me.txtTelefone5)
        Me.Controls.Add(Me.txtTelefone4)
        Me.Controls.Add(Me.txtTelefone3)
        Me.Controls.Add(Me.txtTelefone2)
        Me.Controls.Add(Me.txtTelefone1)
        Me.Controls.Add(Me.txtBanco12)
        Me.Controls.Add(Me.txtBanco11)
        Me.Controls.Add(Me.txtBanco10)
        Me.Controls.Add(Me.txtBanco9)
        Me.Controls.Add(Me.txtBanco8)
        Me.Controls.Add(Me.txtBanco7)
        Me.Controls.Add(Me.txtBanco6)
        Me.Controls.Add(Me.txtBanco5)
        Me.Controls.Add(Me.txtBanco4)
        Me.Controls.Add(Me.txtBanco3)
        Me.Controls.Add(Me.txtBanco2)
        Me.Controls.Add(Me.txtBanco1)
        Me.Controls.Add(Me.txtValor12)
        Me.Controls.Add(Me.txtValor11)
        Me.Controls.Add(Me.txtValor10)
        Me.Controls.Add(Me.txtValor9)
        Me.Controls.Add(Me.txtValor8)
        Me.Controls.Add(Me.txtValor7)
        Me.Controls.Add(Me.txtValor6)
        Me.Controls.Add(Me.txtValor5)
        Me.Controls.Add(Me.txtValor4)
        Me.Controls.Add(Me.txtValor3)
        Me.Controls.Add(Me.txtValor2)
        Me.Controls.Add(Me.txtValor1)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.lblTelefone)
        Me.Controls.Add(Me.lblNumeroChequeBoleto)
        Me.Controls.Add(Me.lblCarteira)
        Me.Controls.Add(Me.lblValor)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblParcela1)
        Me.Controls.Add(Me.lblParcela2)
        Me.Controls.Add(Me.lblParcela3)
        Me.Controls.Add(Me.lblParcela4)
        Me.Controls.Add(Me.lblParcela5)
        Me.Controls.Add(Me.lblParcela6)
        Me.Controls.Add(Me.lblParcela7)
        Me.Controls.Add(Me.lblParcela8)
        Me.Controls.Add(Me.lblParcela9)
        Me.Controls.Add(Me.lblParcela10)
        Me.Controls.Add(Me.lblParcela11)
        Me.Controls.Add(Me.lblParcela12)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Parcelas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Detalhes do(s) Cheque(s) ::"
        CType(Me.txtData1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData12.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData9.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData8.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData5.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
