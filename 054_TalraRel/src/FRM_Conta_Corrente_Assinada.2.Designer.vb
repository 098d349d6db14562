Partial Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Conta_Corrente_Assinada))
        Me.txtTotalPermitido = New Controles.TextoNumerico
        Me.lblTotalPermitido = New System.Windows.Forms.Label
        Me.txtLimite = New Controles.TextoNumerico
        Me.lblLimite = New System.Windows.Forms.Label
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtCodigo = New Controles.TextoNumerico
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.GroupBoxCliente = New System.Windows.Forms.GroupBox
        Me.txtCodigoExterno = New Controles.TextoNumerico
        Me.lblCodigoExterno = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.lblLoja = New System.Windows.Forms.Label
        Me.chkBloqueado = New DevExpress.XtraEditors.CheckEdit
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtSaldoAtual = New DevExpress.XtraEditors.LabelControl
        Me.btnLimpaTxtTela = New DevExpress.XtraEditors.SimpleButton
        Me.btnDownConsumo = New DevExpress.XtraEditors.SimpleButton
        Me.btnUpConsumo = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btCompleto = New Stimulsoft.Controls.StiButton
        Me.lbla = New System.Windows.Forms.Label
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_Codigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Produto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Quantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Valor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_Marcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.Col_Controle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Cupom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Caixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_DataCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Entrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Saida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Fechamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCreditos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProcura = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuBloquearContaAssinada = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesbloquearContaAssinada = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLimpa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDeletarRegistro = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExtrato40Col = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExtrato80Col = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutosContaSelecionada = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExtratoTodos40Col = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutosTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcarTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesmarcarTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GroupBoxCliente.SuspendLayout()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTotalPermitido
        '
        Me.txtTotalPermitido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTotalPermitido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTotalPermitido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtTotalPermitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPermitido.ForeColor = System.Drawing.Color.White
        Me.txtTotalPermitido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentagem
        Me.txtTotalPermitido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTotalPermitido.Location = New System.Drawing.Point(272, 88)
        Me.txtTotalPermitido.MaxLength = 8
        Me.txtTotalPermitido.MostrarMensagem = True
        Me.txtTotalPermitido.Name = "txtTotalPermitido"
        Me.txtTotalPermitido.ReadOnly = True
        Me.txtTotalPermitido.Size = New System.Drawing.Size(128, 23)
        Me.txtTotalPermitido.TabIndex = 2
        Me.txtTotalPermitido.TabStop = False
        Me.txtTotalPermitido.Text = "Sem Limite"
        Me.txtTotalPermitido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalPermitido
        '
        Me.lblTotalPermitido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPermitido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPermitido.Location = New System.Drawing.Point(272, 72)
        Me.lblTotalPermitido.Name = "lblTotalPermitido"
        Me.lblTotalPermitido.Size = New System.Drawing.Size(88, 12)
        Me.lblTotalPermitido.TabIndex = 290
        Me.lblTotalPermitido.Text = "Total Permitido"
        Me.lblTotalPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.BackColor = System.Drawing.Color.IndianRed
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.White
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentagem
        Me.txtLimite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtLimite.Location = New System.Drawing.Point(128, 88)
        Me.txtLimite.MaxLength = 8
        Me.txtLimite.MostrarMensagem = True
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.ReadOnly = True
        Me.txtLimite.Size = New System.Drawing.Size(128, 23)
        Me.txtLimite.TabIndex = 1
        Me.txtLimite.TabStop = False
        Me.txtLimite.Text = "80,00"
        Me.txtLimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimite
        '
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimite.Location = New System.Drawing.Point(128, 72)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(56, 12)
        Me.lblLimite.TabIndex = 286
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.BackColor = System.Drawing.Color.White
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ComCorRoyal
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeCliente.Location = New System.Drawing.Point(128, 40)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.ReadOnly = True
        Me.txtNomeCliente.Size = New System.Drawing.Size(272, 23)
        Me.txtNomeCliente.TabIndex = 0
        Me.txtNomeCliente.TabStop = False
        Me.txtNomeCliente.Text = "FULANO DE TAL"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(128, 24)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 243
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ComCorRoyal
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoBarras_e_NumeroFicha
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigo.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.MostrarMensagem = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(96, 23)
        Me.txtCodigo.TabIndex = 4
        Me.txtCodigo.Text = "12"
        '
        'lblCodigo
        '
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(85, 13)
        Me.lblCodigo.TabIndex = 241
        Me.lblCodigo.Text = "Codigo"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxCliente
        '
        Me.GroupBoxCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCliente.Controls.Add(Me.txtCodigoExterno)
        Me.GroupBoxCliente.Controls.Add(Me.lblCodigoExterno)
        Me.GroupBoxCliente.Controls.Add(Me.txtTelefone)
        Me.GroupBoxCliente.Controls.Add(Me.lblTelefone)
        Me.GroupBoxCliente.Controls.Add(Me.txtNomeCliente)
        Me.GroupBoxCliente.Controls.Add(Me.lblNomeCliente)
        Me.GroupBoxCliente.Controls.Add(Me.txtCodigo)
        Me.GroupBoxCliente.Controls.Add(Me.lblCodigo)
        Me.GroupBoxCliente.Controls.Add(Me.lblLimite)
        Me.GroupBoxCliente.Controls.Add(Me.txtLimite)
        Me.GroupBoxCliente.Controls.Add(Me.txtTotalPermitido)
        Me.GroupBoxCliente.Controls.Add(Me.lblTotalPermitido)
        Me.GroupBoxCliente.Controls.Add(Me.cbLoja)
        Me.GroupBoxCliente.Controls.Add(Me.lblLoja)
        Me.GroupBoxCliente.Controls.Add(Me.chkBloqueado)
        Me.GroupBoxCliente.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBoxCliente.Location = New System.Drawing.Point(8, 479)
        Me.GroupBoxCliente.Name = "GroupBoxCliente"
        Me.GroupBoxCliente.Size = New System.Drawing.Size(424, 176)
        Me.GroupBoxCliente.TabIndex = 0
        Me.GroupBoxCliente.TabStop = False
        Me.GroupBoxCliente.Text = " Cliente"
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.BackColor = System.Drawing.Color.White
        Me.txtCodigoExterno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ComCorRoyal
        Me.txtCodigoExterno.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoExterno.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtCodigoExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoExterno.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoExterno.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoBarras_e_NumeroFicha
        Me.txtCodigoExterno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoExterno.Location = New System.Drawing.Point(16, 136)
        Me.txtCodigoExterno.MaxLength = 14
        Me.txtCodigoExterno.MostrarMensagem = True
        Me.txtCodigoExterno.Name = "txtCodigoExterno"
        Me.txtCodigoExterno.Size = New System.Drawing.Size(96, 23)
        Me.txtCodigoExterno.TabIndex = 6
        Me.txtCodigoExterno.Text = "12346"
        '
        'lblCodigoExterno
        '
        Me.lblCodigoExterno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoExterno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoExterno.Location = New System.Drawing.Point(16, 120)
        Me.lblCodigoExterno.Name = "lblCodigoExterno"
        Me.lblCodigoExterno.Size = New System.Drawing.Size(85, 13)
        Me.lblCodigoExterno.TabIndex = 247
        Me.lblCodigoExterno.Text = "Codigo Externo"
        Me.lblCodigoExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ComCorRoyal
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.LimpaTexto
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoBarras_e_NumeroFicha
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTelefone.Location = New System.Drawing.Point(16, 88)
        Me.txtTelefone.MaxLength = 11
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(96, 23)
        Me.txtTelefone.TabIndex = 5
        Me.txtTelefone.Text = "12345678901"
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(16, 72)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(85, 12)
        Me.lblTelefone.TabIndex = 245
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLoja
        '
        Me.cbLoja.BackColor = System.Drawing.Color.White
        Me.cbLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(272, 136)
        Me.cbLoja.MaxLength = 4
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(128, 24)
        Me.cbLoja.TabIndex = 0
        Me.cbLoja.Text = "1234"
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoja.Location = New System.Drawing.Point(272, 120)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.Size = New System.Drawing.Size(56, 12)
        Me.lblLoja.TabIndex = 373
        Me.lblLoja.Text = "Loja"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBloqueado
        '
        Me.chkBloqueado.Location = New System.Drawing.Point(152, 139)
        Me.chkBloqueado.Name = "chkBloqueado"
        Me.chkBloqueado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado.Properties.Appearance.Options.UseFont = True
        Me.chkBloqueado.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueado.Properties.Caption = " Bloqueado"
        Me.chkBloqueado.Properties.ReadOnly = True
        Me.chkBloqueado.Size = New System.Drawing.Size(96, 19)
        Me.chkBloqueado.TabIndex = 374
        Me.chkBloqueado.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtSaldoAtual)
        Me.Panel2.Controls.Add(Me.btnLimpaTxtTela)
        Me.Panel2.Controls.Add(Me.btnDownConsumo)
        Me.Panel2.Controls.Add(Me.btnUpConsumo)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.GridControl2)
        Me.Panel2.Controls.Add(Me.GroupBoxCliente)
        Me.Panel2.Controls.Add(Me.GridControl1)
        Me.Panel2.Location = New System.Drawing.Point(9, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 663)
        Me.Panel2.TabIndex = 0
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.txtSaldoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSaldoAtual.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtSaldoAtual.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSaldoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSaldoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.txtSaldoAtual.Location = New System.Drawing.Point(725, 598)
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.Size = New System.Drawing.Size(264, 56)
        Me.txtSaldoAtual.TabIndex = 477
        Me.txtSaldoAtual.Text = "Saldo 0000000,00"
        '
        'btnLimpaTxtTela
        '
        Me.btnLimpaTxtTela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLimpaTxtTela.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnLimpaTxtTela.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnLimpaTxtTela.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnLimpaTxtTela.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaTxtTela.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLimpaTxtTela.Appearance.Options.UseBackColor = True
        Me.btnLimpaTxtTela.Appearance.Options.UseBorderColor = True
        Me.btnLimpaTxtTela.Appearance.Options.UseFont = True
        Me.btnLimpaTxtTela.Appearance.Options.UseForeColor = True
        Me.btnLimpaTxtTela.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLimpaTxtTela.Image = CType(resources.GetObject("btnLimpaTxtTela.Image"), System.Drawing.Image)
        Me.btnLimpaTxtTela.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLimpaTxtTela.Location = New System.Drawing.Point(616, 598)
        Me.btnLimpaTxtTela.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnLimpaTxtTela.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLimpaTxtTela.LookAndFeel.UseWindowsXPTheme = True
        Me.btnLimpaTxtTela.Name = "btnLimpaTxtTela"
        Me.btnLimpaTxtTela.Size = New System.Drawing.Size(56, 56)
        Me.btnLimpaTxtTela.TabIndex = 476
        Me.btnLimpaTxtTela.Visible = False
        '
        'btnDownConsumo
        '
        Me.btnDownConsumo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownConsumo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDownConsumo.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnDownConsumo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDownConsumo.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownConsumo.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDownConsumo.Appearance.Options.UseBackColor = True
        Me.btnDownConsumo.Appearance.Options.UseBorderColor = True
        Me.btnDownConsumo.Appearance.Options.UseFont = True
        Me.btnDownConsumo.Appearance.Options.UseForeColor = True
        Me.btnDownConsumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDownConsumo.Image = CType(resources.GetObject("btnDownConsumo.Image"), System.Drawing.Image)
        Me.btnDownConsumo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDownConsumo.Location = New System.Drawing.Point(552, 598)
        Me.btnDownConsumo.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDownConsumo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDownConsumo.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDownConsumo.Name = "btnDownConsumo"
        Me.btnDownConsumo.Size = New System.Drawing.Size(56, 56)
        Me.btnDownConsumo.TabIndex = 475
        Me.btnDownConsumo.Visible = False
        '
        'btnUpConsumo
        '
        Me.btnUpConsumo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpConsumo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnUpConsumo.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnUpConsumo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnUpConsumo.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnUpConsumo.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnUpConsumo.Appearance.Options.UseBackColor = True
        Me.btnUpConsumo.Appearance.Options.UseBorderColor = True
        Me.btnUpConsumo.Appearance.Options.UseFont = True
        Me.btnUpConsumo.Appearance.Options.UseForeColor = True
        Me.btnUpConsumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnUpConsumo.Image = CType(resources.GetObject("btnUpConsumo.Image"), System.Drawing.Image)
        Me.btnUpConsumo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpConsumo.Location = New System.Drawing.Point(488, 598)
        Me.btnUpConsumo.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnUpConsumo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUpConsumo.LookAndFeel.UseWindowsXPTheme = True
        Me.btnUpConsumo.Name = "btnUpConsumo"
        Me.btnUpConsumo.Size = New System.Drawing.Size(56, 56)
        Me.btnUpConsumo.TabIndex = 474
        Me.btnUpConsumo.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btCompleto)
        Me.GroupBox1.Controls.Add(Me.lbla)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca1)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 415)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 58)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Período"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(272, 23)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 21)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "De"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btCompleto
        '
        Me.btCompleto.BackColor = System.Drawing.Color.Transparent
        Me.btCompleto.Image = Nothing
        Me.btCompleto.Location = New System.Drawing.Point(336, 23)
        Me.btCompleto.Name = "btCompleto"
        Me.btCompleto.Size = New System.Drawing.Size(64, 22)
        Me.btCompleto.TabIndex = 3
        Me.btCompleto.Text = "Completo"
        Me.btCompleto.UseVisualStyleBackColor = False
        '
        'lbla
        '
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(144, 24)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(8, 21)
        Me.lbla.TabIndex = 96
        Me.lbla.Text = "a"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataBusca1
        '
        Me.txtDataBusca1.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca1.EnterMoveNextControl = True
        Me.txtDataBusca1.Location = New System.Drawing.Point(40, 24)
        Me.txtDataBusca1.Name = "txtDataBusca1"
        Me.txtDataBusca1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDataBusca1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca1.Properties.Appearance.Options.UseBackColor = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca1.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca1.TabIndex = 0
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca2.Location = New System.Drawing.Point(160, 24)
        Me.txtDataBusca2.Name = "txtDataBusca2"
        Me.txtDataBusca2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDataBusca2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca2.Properties.Appearance.Options.UseBackColor = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca2.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca2.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(624, 272)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(8, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCheckEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(424, 399)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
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
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Codigo, Me.Col_Produto, Me.Col_Quantidade, Me.Col_Valor})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Produtos"
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Codigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Codigo
        '
        Me.Col_Codigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Codigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Codigo.AppearanceCell.Options.UseFont = True
        Me.Col_Codigo.AppearanceCell.Options.UseForeColor = True
        Me.Col_Codigo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Codigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Codigo.AppearanceHeader.Options.UseFont = True
        Me.Col_Codigo.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Codigo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.Caption = "Codigo"
        Me.Col_Codigo.FieldName = "Código Produto"
        Me.Col_Codigo.Name = "Col_Codigo"
        Me.Col_Codigo.OptionsColumn.AllowEdit = False
        Me.Col_Codigo.OptionsColumn.AllowFocus = False
        Me.Col_Codigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Codigo.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Codigo.OptionsColumn.ReadOnly = True
        Me.Col_Codigo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Codigo.OptionsFilter.AllowFilter = False
        Me.Col_Codigo.Width = 77
        '
        'Col_Produto
        '
        Me.Col_Produto.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Produto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Produto.AppearanceCell.Options.UseFont = True
        Me.Col_Produto.AppearanceCell.Options.UseForeColor = True
        Me.Col_Produto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Produto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Produto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Produto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Produto.AppearanceHeader.Options.UseFont = True
        Me.Col_Produto.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Produto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Produto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Produto.Caption = "Produto"
        Me.Col_Produto.FieldName = "Nome Produto"
        Me.Col_Produto.Name = "Col_Produto"
        Me.Col_Produto.OptionsColumn.AllowEdit = False
        Me.Col_Produto.OptionsColumn.AllowFocus = False
        Me.Col_Produto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Produto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Produto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Produto.OptionsColumn.ReadOnly = True
        Me.Col_Produto.OptionsFilter.AllowAutoFilter = False
        Me.Col_Produto.OptionsFilter.AllowFilter = False
        Me.Col_Produto.Visible = True
        Me.Col_Produto.VisibleIndex = 0
        Me.Col_Produto.Width = 220
        '
        'Col_Quantidade
        '
        Me.Col_Quantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Quantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Quantidade.AppearanceCell.Options.UseFont = True
        Me.Col_Quantidade.AppearanceCell.Options.UseForeColor = True
        Me.Col_Quantidade.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Quantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Quantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Quantidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Quantidade.AppearanceHeader.Options.UseFont = True
        Me.Col_Quantidade.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Quantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Quantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Quantidade.Caption = "Qtde"
        Me.Col_Quantidade.DisplayFormat.FormatString = "n3"
        Me.Col_Quantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Quantidade.FieldName = "Quantidade"
        Me.Col_Quantidade.Name = "Col_Quantidade"
        Me.Col_Quantidade.OptionsColumn.AllowEdit = False
        Me.Col_Quantidade.OptionsColumn.AllowFocus = False
        Me.Col_Quantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Quantidade.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Quantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Quantidade.OptionsColumn.ReadOnly = True
        Me.Col_Quantidade.OptionsFilter.AllowAutoFilter = False
        Me.Col_Quantidade.OptionsFilter.AllowFilter = False
        Me.Col_Quantidade.Visible = True
        Me.Col_Quantidade.VisibleIndex = 1
        Me.Col_Quantidade.Width = 99
        '
        'Col_Valor
        '
        Me.Col_Valor.AppearanceCell.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Valor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Valor.AppearanceCell.Options.UseFont = True
        Me.Col_Valor.AppearanceCell.Options.UseForeColor = True
        Me.Col_Valor.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Valor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Valor.AppearanceHeader.Options.UseFont = True
        Me.Col_Valor.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Valor.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Valor.Caption = "Valor"
        Me.Col_Valor.DisplayFormat.FormatString = "n2"
        Me.Col_Valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Valor.FieldName = "Valor"
        Me.Col_Valor.Name = "Col_Valor"
        Me.Col_Valor.OptionsColumn.AllowEdit = False
        Me.Col_Valor.OptionsColumn.AllowFocus = False
        Me.Col_Valor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.ReadOnly = True
        Me.Col_Valor.OptionsFilter.AllowAutoFilter = False
        Me.Col_Valor.OptionsFilter.AllowFilter = False
        Me.Col_Valor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.Col_Valor.Visible = True
        Me.Col_Valor.VisibleIndex = 2
        Me.Col_Valor.Width = 103
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemCalcEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit1.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Tipo Pagamento", "Forma Pagamento", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cartao", "Cartão", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ticket", "Ticket", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Pagamento", "Código C/T", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit2.ShowFooter = False
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(441, 8)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(548, 583)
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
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
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseForeColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Marcar, Me.Col_Controle, Me.Col_Cupom, Me.Col_Caixa, Me.Col_DataCaixa, Me.Col_Entrada, Me.Col_Saida, Me.Col_Fechamento})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Consumo"
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Controle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Marcar
        '
        Me.Col_Marcar.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Marcar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Marcar.AppearanceCell.Options.UseFont = True
        Me.Col_Marcar.AppearanceCell.Options.UseForeColor = True
        Me.Col_Marcar.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Marcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Marcar.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Marcar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Marcar.AppearanceHeader.Options.UseFont = True
        Me.Col_Marcar.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Marcar.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Marcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Marcar.Caption = "[x]"
        Me.Col_Marcar.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Col_Marcar.FieldName = "Marcar"
        Me.Col_Marcar.Name = "Col_Marcar"
        Me.Col_Marcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Marcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Marcar.OptionsFilter.AllowAutoFilter = False
        Me.Col_Marcar.OptionsFilter.AllowFilter = False
        Me.Col_Marcar.Visible = True
        Me.Col_Marcar.VisibleIndex = 0
        Me.Col_Marcar.Width = 44
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'Col_Controle
        '
        Me.Col_Controle.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Controle.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Controle.AppearanceCell.Options.UseFont = True
        Me.Col_Controle.AppearanceCell.Options.UseForeColor = True
        Me.Col_Controle.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Controle.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Controle.AppearanceHeader.Options.UseFont = True
        Me.Col_Controle.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Controle.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Controle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Controle.Caption = "Controle"
        Me.Col_Controle.FieldName = "N Controle"
        Me.Col_Controle.Name = "Col_Controle"
        Me.Col_Controle.OptionsColumn.AllowEdit = False
        Me.Col_Controle.OptionsColumn.AllowFocus = False
        Me.Col_Controle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Controle.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Controle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Controle.OptionsColumn.ReadOnly = True
        Me.Col_Controle.OptionsFilter.AllowAutoFilter = False
        Me.Col_Controle.OptionsFilter.AllowFilter = False
        '
        'Col_Cupom
        '
        Me.Col_Cupom.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Cupom.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Cupom.AppearanceCell.Options.UseFont = True
        Me.Col_Cupom.AppearanceCell.Options.UseForeColor = True
        Me.Col_Cupom.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Cupom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cupom.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Cupom.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Cupom.AppearanceHeader.Options.UseFont = True
        Me.Col_Cupom.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Cupom.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Cupom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cupom.Caption = "Cupom"
        Me.Col_Cupom.FieldName = "Nº Cupom"
        Me.Col_Cupom.Name = "Col_Cupom"
        Me.Col_Cupom.OptionsColumn.AllowEdit = False
        Me.Col_Cupom.OptionsColumn.AllowFocus = False
        Me.Col_Cupom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Cupom.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Cupom.OptionsColumn.AllowMove = False
        Me.Col_Cupom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Cupom.OptionsColumn.ReadOnly = True
        Me.Col_Cupom.OptionsFilter.AllowAutoFilter = False
        Me.Col_Cupom.OptionsFilter.AllowFilter = False
        Me.Col_Cupom.Visible = True
        Me.Col_Cupom.VisibleIndex = 1
        Me.Col_Cupom.Width = 118
        '
        'Col_Caixa
        '
        Me.Col_Caixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Caixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Caixa.AppearanceCell.Options.UseFont = True
        Me.Col_Caixa.AppearanceCell.Options.UseForeColor = True
        Me.Col_Caixa.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Caixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Caixa.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Caixa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Caixa.AppearanceHeader.Options.UseFont = True
        Me.Col_Caixa.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Caixa.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Caixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Caixa.Caption = "Caixa"
        Me.Col_Caixa.FieldName = "Nº Caixa"
        Me.Col_Caixa.Name = "Col_Caixa"
        Me.Col_Caixa.OptionsColumn.AllowEdit = False
        Me.Col_Caixa.OptionsColumn.AllowFocus = False
        Me.Col_Caixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Caixa.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Caixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Caixa.OptionsColumn.ReadOnly = True
        Me.Col_Caixa.OptionsFilter.AllowAutoFilter = False
        Me.Col_Caixa.OptionsFilter.AllowFilter = False
        Me.Col_Caixa.Width = 133
        '
        'Col_DataCaixa
        '
        Me.Col_DataCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_DataCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_DataCaixa.AppearanceCell.Options.UseFont = True
        Me.Col_DataCaixa.AppearanceCell.Options.UseForeColor = True
        Me.Col_DataCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.Col_DataCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataCaixa.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_DataCaixa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_DataCaixa.AppearanceHeader.Options.UseFont = True
        Me.Col_DataCaixa.AppearanceHeader.Options.UseForeColor = True
        Me.Col_DataCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_DataCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataCaixa.Caption = "Data"
        Me.Col_DataCaixa.FieldName = "Data Caixa"
        Me.Col_DataCaixa.Name = "Col_DataCaixa"
        Me.Col_DataCaixa.OptionsColumn.AllowEdit = False
        Me.Col_DataCaixa.OptionsColumn.AllowFocus = False
        Me.Col_DataCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataCaixa.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataCaixa.OptionsColumn.AllowMove = False
        Me.Col_DataCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataCaixa.OptionsColumn.ReadOnly = True
        Me.Col_DataCaixa.OptionsFilter.AllowAutoFilter = False
        Me.Col_DataCaixa.OptionsFilter.AllowFilter = False
        Me.Col_DataCaixa.Visible = True
        Me.Col_DataCaixa.VisibleIndex = 2
        Me.Col_DataCaixa.Width = 148
        '
        'Col_Entrada
        '
        Me.Col_Entrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Entrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Entrada.AppearanceCell.Options.UseFont = True
        Me.Col_Entrada.AppearanceCell.Options.UseForeColor = True
        Me.Col_Entrada.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Entrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Entrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Entrada.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Entrada.AppearanceHeader.Options.UseFont = True
        Me.Col_Entrada.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Entrada.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Entrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Entrada.Caption = "Credito"
        Me.Col_Entrada.DisplayFormat.FormatString = "n2"
        Me.Col_Entrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Entrada.FieldName = "Entrada"
        Me.Col_Entrada.Name = "Col_Entrada"
        Me.Col_Entrada.OptionsColumn.AllowEdit = False
        Me.Col_Entrada.OptionsColumn.AllowFocus = False
        Me.Col_Entrada.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Entrada.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Entrada.OptionsColumn.AllowMove = False
        Me.Col_Entrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Entrada.OptionsColumn.ReadOnly = True
        Me.Col_Entrada.OptionsFilter.AllowAutoFilter = False
        Me.Col_Entrada.OptionsFilter.AllowFilter = False
        Me.Col_Entrada.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Entrada", "{0:n2}")})
        Me.Col_Entrada.Visible = True
        Me.Col_Entrada.VisibleIndex = 3
        Me.Col_Entrada.Width = 118
        '
        'Col_Saida
        '
        Me.Col_Saida.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Saida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Saida.AppearanceCell.Options.UseFont = True
        Me.Col_Saida.AppearanceCell.Options.UseForeColor = True
        Me.Col_Saida.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Saida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Saida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Saida.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Saida.AppearanceHeader.Options.UseFont = True
        Me.Col_Saida.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Saida.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Saida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Saida.Caption = "Debito"
        Me.Col_Saida.DisplayFormat.FormatString = "n2"
        Me.Col_Saida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Saida.FieldName = "Saida"
        Me.Col_Saida.Name = "Col_Saida"
        Me.Col_Saida.OptionsColumn.AllowEdit = False
        Me.Col_Saida.OptionsColumn.AllowFocus = False
        Me.Col_Saida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Saida.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Saida.OptionsColumn.AllowMove = False
        Me.Col_Saida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Saida.OptionsColumn.ReadOnly = True
        Me.Col_Saida.OptionsFilter.AllowAutoFilter = False
        Me.Col_Saida.OptionsFilter.AllowFilter = False
        Me.Col_Saida.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Saida", "{0:n2}")})
        Me.Col_Saida.Visible = True
        Me.Col_Saida.VisibleIndex = 4
        Me.Col_Saida.Width = 118
        '
        'Col_Fechamento
        '
        Me.Col_Fechamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Fechamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Fechamento.AppearanceCell.Options.UseFont = True
        Me.Col_Fechamento.AppearanceCell.Options.UseForeColor = True
        Me.Col_Fechamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Col_Fechamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Fechamento.AppearanceHeader.Options.UseFont = True
        Me.Col_Fechamento.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Fechamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Fechamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Fechamento.Caption = "Fechamento"
        Me.Col_Fechamento.FieldName = "Nº Fechamento"
        Me.Col_Fechamento.Name = "Col_Fechamento"
        Me.Col_Fechamento.OptionsColumn.AllowEdit = False
        Me.Col_Fechamento.OptionsColumn.AllowFocus = False
        Me.Col_Fechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fechamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fechamento.OptionsColumn.AllowMove = False
        Me.Col_Fechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Fechamento.OptionsColumn.ReadOnly = True
        Me.Col_Fechamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_Fechamento.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Tipo Pagamento", "Forma Pagamento", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cartao", "Cartão", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ticket", "Ticket", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Pagamento", "Código C/T", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuFim, Me.btnMenuCreditos, Me.btnMenuProcura, Me.btnMenuImprimir, Me.btnMenuExtrato40Col, Me.btnMenuExtrato80Col, Me.btnMenuProdutos, Me.btnMenuProdutosContaSelecionada, Me.btnMenuExtratoTodos40Col, Me.btnMenuProdutosTodos, Me.btnMenuMarcarTodos, Me.btnMenuDesmarcarTodos, Me.btnMenuBloquearContaAssinada, Me.btnMenuDesbloquearContaAssinada, Me.btnMenuLimpa, Me.btnMenuDeletarRegistro})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 34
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCreditos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBloquearContaAssinada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesbloquearContaAssinada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDeletarRegistro)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuCreditos
        '
        Me.btnMenuCreditos.Caption = "Crédito"
        Me.btnMenuCreditos.Id = 19
        Me.btnMenuCreditos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuCreditos.Name = "btnMenuCreditos"
        Me.btnMenuCreditos.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuProcura
        '
        Me.btnMenuProcura.Caption = "Procurar"
        Me.btnMenuProcura.Id = 20
        Me.btnMenuProcura.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuProcura.Name = "btnMenuProcura"
        Me.btnMenuProcura.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuBloquearContaAssinada
        '
        Me.btnMenuBloquearContaAssinada.Caption = "Bloquear Conta Assinada"
        Me.btnMenuBloquearContaAssinada.Id = 30
        Me.btnMenuBloquearContaAssinada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.btnMenuBloquearContaAssinada.Name = "btnMenuBloquearContaAssinada"
        '
        'btnMenuDesbloquearContaAssinada
        '
        Me.btnMenuDesbloquearContaAssinada.Caption = "Desbloquear Conta Assinada"
        Me.btnMenuDesbloquearContaAssinada.Id = 31
        Me.btnMenuDesbloquearContaAssinada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnMenuDesbloquearContaAssinada.Name = "btnMenuDesbloquearContaAssinada"
        '
        'btnMenuLimpa
        '
        Me.btnMenuLimpa.Caption = "Cancelar"
        Me.btnMenuLimpa.Id = 32
        Me.btnMenuLimpa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimpa.Name = "btnMenuLimpa"
        '
        'btnMenuDeletarRegistro
        '
        Me.btnMenuDeletarRegistro.Caption = "Deletar Registro"
        Me.btnMenuDeletarRegistro.Id = 33
        Me.btnMenuDeletarRegistro.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuDeletarRegistro.Name = "btnMenuDeletarRegistro"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "&Imprimir"
        Me.btnMenuImprimir.Id = 21
        Me.btnMenuImprimir.ImageIndex = 2
        Me.btnMenuImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExtrato40Col), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExtrato80Col), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutosContaSelecionada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExtratoTodos40Col), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutosTodos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcarTodos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesmarcarTodos)})
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        Me.btnMenuImprimir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuExtrato40Col
        '
        Me.btnMenuExtrato40Col.Caption = "Extrato do Cliente (40 Col)"
        Me.btnMenuExtrato40Col.Id = 22
        Me.btnMenuExtrato40Col.Name = "btnMenuExtrato40Col"
        '
        'btnMenuExtrato80Col
        '
        Me.btnMenuExtrato80Col.Caption = "Extrato do Cliente (80 Col)"
        Me.btnMenuExtrato80Col.Id = 23
        Me.btnMenuExtrato80Col.Name = "btnMenuExtrato80Col"
        '
        'btnMenuProdutos
        '
        Me.btnMenuProdutos.Caption = "Produtos do Cliente"
        Me.btnMenuProdutos.Id = 24
        Me.btnMenuProdutos.Name = "btnMenuProdutos"
        '
        'btnMenuProdutosContaSelecionada
        '
        Me.btnMenuProdutosContaSelecionada.Caption = "Produtos das Contas Selecionadas do Cliente"
        Me.btnMenuProdutosContaSelecionada.Id = 25
        Me.btnMenuProdutosContaSelecionada.Name = "btnMenuProdutosContaSelecionada"
        '
        'btnMenuExtratoTodos40Col
        '
        Me.btnMenuExtratoTodos40Col.Caption = "Extrato de Todos os Clientes"
        Me.btnMenuExtratoTodos40Col.Id = 26
        Me.btnMenuExtratoTodos40Col.Name = "btnMenuExtratoTodos40Col"
        '
        'btnMenuProdutosTodos
        '
        Me.btnMenuProdutosTodos.Caption = "Produtos de Todos os Clientes"
        Me.btnMenuProdutosTodos.Id = 27
        Me.btnMenuProdutosTodos.Name = "btnMenuProdutosTodos"
        '
        'btnMenuMarcarTodos
        '
        Me.btnMenuMarcarTodos.Caption = "Marcar Todos"
        Me.btnMenuMarcarTodos.Id = 28
        Me.btnMenuMarcarTodos.Name = "btnMenuMarcarTodos"
        '
        'btnMenuDesmarcarTodos
        '
        Me.btnMenuDesmarcarTodos.Caption = "Desmarca Todos"
        Me.btnMenuDesmarcarTodos.Id = 29
        Me.btnMenuDesmarcarTodos.Name = "btnMenuDesmarcarTodos"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 712)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 675)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 675)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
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
        'FRM_Conta_Corrente_Assinada
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 712)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Conta_Corrente_Assinada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Conta Corrente Assinada ::"
        Me.GroupBoxCliente.ResumeLayout(False)
        Me.GroupBoxCliente.PerformLayout()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
