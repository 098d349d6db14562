Partial Class FRM_Lancamento_Pontos_Franquia
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Lancamento_Pontos_Franquia))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDataLancamento = New System.Windows.Forms.Label()
        Me.lblDataLancamento = New System.Windows.Forms.Label()
        Me.txtCodigoMotivo = New Controles.TextoNumerico()
        Me.lblCodigoMotivo = New System.Windows.Forms.Label()
        Me.txtData = New Controles.TextoNumerico()
        Me.lblData = New System.Windows.Forms.Label()
        Me.txtNomeLoja = New Controles.TextoNumerico()
        Me.lblNomeLoja = New System.Windows.Forms.Label()
        Me.txtCodigoLoja = New Controles.TextoNumerico()
        Me.lblCodigoLoja = New System.Windows.Forms.Label()
        Me.txtQtdePontos = New Controles.TextoNumerico()
        Me.lblQtdePontos = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.txtNomeMotivo = New Controles.TextoNumerico()
        Me.lblNomeMotivo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_DataLcto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Data = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Contador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Motivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Pontos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtData2 = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData1 = New Controles.TextoNumerico()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCadastroPontosFranquias = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRelatorios = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimirGrade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuListagemPontosPorLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(592, 547)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox2.Controls.Add(Me.txtDataLancamento)
        Me.GroupBox2.Controls.Add(Me.lblDataLancamento)
        Me.GroupBox2.Controls.Add(Me.txtCodigoMotivo)
        Me.GroupBox2.Controls.Add(Me.lblCodigoMotivo)
        Me.GroupBox2.Controls.Add(Me.txtData)
        Me.GroupBox2.Controls.Add(Me.lblData)
        Me.GroupBox2.Controls.Add(Me.txtNomeLoja)
        Me.GroupBox2.Controls.Add(Me.lblNomeLoja)
        Me.GroupBox2.Controls.Add(Me.txtCodigoLoja)
        Me.GroupBox2.Controls.Add(Me.lblCodigoLoja)
        Me.GroupBox2.Controls.Add(Me.txtQtdePontos)
        Me.GroupBox2.Controls.Add(Me.lblQtdePontos)
        Me.GroupBox2.Controls.Add(Me.txtOperador)
        Me.GroupBox2.Controls.Add(Me.lblOperador)
        Me.GroupBox2.Controls.Add(Me.txtNomeMotivo)
        Me.GroupBox2.Controls.Add(Me.lblNomeMotivo)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Cadastro"
        '
        'txtDataLancamento
        '
        Me.txtDataLancamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Location = New System.Drawing.Point(392, 24)
        Me.txtDataLancamento.Name = "txtDataLancamento"
        Me.txtDataLancamento.Size = New System.Drawing.Size(81, 12)
        Me.txtDataLancamento.TabIndex = 238
        Me.txtDataLancamento.Text = "10/10/2006"
        Me.txtDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataLancamento
        '
        Me.lblDataLancamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLancamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLancamento.Location = New System.Drawing.Point(296, 24)
        Me.lblDataLancamento.Name = "lblDataLancamento"
        Me.lblDataLancamento.Size = New System.Drawing.Size(94, 14)
        Me.lblDataLancamento.TabIndex = 237
        Me.lblDataLancamento.Text = "Data Lançamento:"
        Me.lblDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoMotivo
        '
        Me.txtCodigoMotivo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoMotivo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigoMotivo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoMotivo.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCodigoMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoMotivo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigoMotivo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoMotivo.Location = New System.Drawing.Point(16, 112)
        Me.txtCodigoMotivo.MaxLength = 100
        Me.txtCodigoMotivo.MostrarMensagem = True
        Me.txtCodigoMotivo.Name = "txtCodigoMotivo"
        Me.txtCodigoMotivo.Size = New System.Drawing.Size(112, 20)
        Me.txtCodigoMotivo.TabIndex = 3
        Me.txtCodigoMotivo.Tag = "OBRIGATORIO"
        Me.txtCodigoMotivo.Text = "12"
        '
        'lblCodigoMotivo
        '
        Me.lblCodigoMotivo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoMotivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoMotivo.Location = New System.Drawing.Point(16, 96)
        Me.lblCodigoMotivo.Name = "lblCodigoMotivo"
        Me.lblCodigoMotivo.Size = New System.Drawing.Size(110, 14)
        Me.lblCodigoMotivo.TabIndex = 236
        Me.lblCodigoMotivo.Text = "Código Classificação"
        Me.lblCodigoMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtData
        '
        Me.txtData.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtData.BackColor = System.Drawing.Color.White
        Me.txtData.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtData.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtData.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.ForeColor = System.Drawing.Color.Navy
        Me.txtData.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtData.Location = New System.Drawing.Point(472, 64)
        Me.txtData.MaxLength = 100
        Me.txtData.MostrarMensagem = True
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(80, 20)
        Me.txtData.TabIndex = 2
        Me.txtData.Tag = "OBRIGATORIO"
        Me.txtData.Text = "10/10/2006"
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblData.Location = New System.Drawing.Point(472, 48)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(88, 14)
        Me.lblData.TabIndex = 234
        Me.lblData.Text = "Data Pontuação"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeLoja
        '
        Me.txtNomeLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeLoja.BackColor = System.Drawing.Color.White
        Me.txtNomeLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeLoja.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeLoja.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtNomeLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeLoja.Location = New System.Drawing.Point(160, 64)
        Me.txtNomeLoja.MaxLength = 100
        Me.txtNomeLoja.MostrarMensagem = True
        Me.txtNomeLoja.Name = "txtNomeLoja"
        Me.txtNomeLoja.ReadOnly = True
        Me.txtNomeLoja.Size = New System.Drawing.Size(280, 20)
        Me.txtNomeLoja.TabIndex = 1
        Me.txtNomeLoja.TabStop = False
        Me.txtNomeLoja.Tag = "OBRIGATORIO"
        Me.txtNomeLoja.Text = "LOJA EXEMPLO"
        '
        'lblNomeLoja
        '
        Me.lblNomeLoja.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeLoja.Location = New System.Drawing.Point(160, 48)
        Me.lblNomeLoja.Name = "lblNomeLoja"
        Me.lblNomeLoja.Size = New System.Drawing.Size(96, 14)
        Me.lblNomeLoja.TabIndex = 232
        Me.lblNomeLoja.Text = "Nome Loja"
        Me.lblNomeLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoLoja
        '
        Me.txtCodigoLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigoLoja.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoLoja.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCodigoLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigoLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoLoja.Location = New System.Drawing.Point(16, 64)
        Me.txtCodigoLoja.MaxLength = 100
        Me.txtCodigoLoja.MostrarMensagem = True
        Me.txtCodigoLoja.Name = "txtCodigoLoja"
        Me.txtCodigoLoja.Size = New System.Drawing.Size(112, 20)
        Me.txtCodigoLoja.TabIndex = 0
        Me.txtCodigoLoja.Tag = "OBRIGATORIO"
        Me.txtCodigoLoja.Text = "12"
        '
        'lblCodigoLoja
        '
        Me.lblCodigoLoja.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoLoja.Location = New System.Drawing.Point(16, 48)
        Me.lblCodigoLoja.Name = "lblCodigoLoja"
        Me.lblCodigoLoja.Size = New System.Drawing.Size(88, 14)
        Me.lblCodigoLoja.TabIndex = 231
        Me.lblCodigoLoja.Text = "Código Loja"
        Me.lblCodigoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtdePontos
        '
        Me.txtQtdePontos.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtdePontos.BackColor = System.Drawing.Color.White
        Me.txtQtdePontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtQtdePontos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdePontos.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtQtdePontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdePontos.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdePontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtQtdePontos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtQtdePontos.Location = New System.Drawing.Point(472, 112)
        Me.txtQtdePontos.MaxLength = 100
        Me.txtQtdePontos.MostrarMensagem = True
        Me.txtQtdePontos.Name = "txtQtdePontos"
        Me.txtQtdePontos.ReadOnly = True
        Me.txtQtdePontos.Size = New System.Drawing.Size(80, 20)
        Me.txtQtdePontos.TabIndex = 5
        Me.txtQtdePontos.Tag = "OBRIGATORIO"
        Me.txtQtdePontos.Text = "10"
        '
        'lblQtdePontos
        '
        Me.lblQtdePontos.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdePontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdePontos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdePontos.Location = New System.Drawing.Point(472, 96)
        Me.lblQtdePontos.Name = "lblQtdePontos"
        Me.lblQtdePontos.Size = New System.Drawing.Size(56, 12)
        Me.lblQtdePontos.TabIndex = 228
        Me.lblQtdePontos.Text = "Pontos"
        Me.lblQtdePontos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 23)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(184, 12)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "OPERADOR EXEMPLO"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 23)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(56, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeMotivo
        '
        Me.txtNomeMotivo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeMotivo.BackColor = System.Drawing.Color.White
        Me.txtNomeMotivo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeMotivo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeMotivo.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtNomeMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeMotivo.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeMotivo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeMotivo.Location = New System.Drawing.Point(160, 112)
        Me.txtNomeMotivo.MaxLength = 100
        Me.txtNomeMotivo.MostrarMensagem = True
        Me.txtNomeMotivo.Name = "txtNomeMotivo"
        Me.txtNomeMotivo.ReadOnly = True
        Me.txtNomeMotivo.Size = New System.Drawing.Size(280, 20)
        Me.txtNomeMotivo.TabIndex = 4
        Me.txtNomeMotivo.TabStop = False
        Me.txtNomeMotivo.Tag = "OBRIGATORIO"
        Me.txtNomeMotivo.Text = "INVESTIMENTO EM PUBLICIDADE"
        '
        'lblNomeMotivo
        '
        Me.lblNomeMotivo.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeMotivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeMotivo.Location = New System.Drawing.Point(160, 96)
        Me.lblNomeMotivo.Name = "lblNomeMotivo"
        Me.lblNomeMotivo.Size = New System.Drawing.Size(104, 14)
        Me.lblNomeMotivo.TabIndex = 156
        Me.lblNomeMotivo.Text = "Classificação"
        Me.lblNomeMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 472)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 459
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GridControl1.Location = New System.Drawing.Point(8, 160)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(576, 376)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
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
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_DataLcto, Me.Col_Data, Me.Col_Contador, Me.Col_Motivo, Me.Col_Pontos})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Listagem de Pontos"
        Me.GridView2.GroupRowHeight = 0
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
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Data, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_DataLcto
        '
        Me.Col_DataLcto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_DataLcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataLcto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_DataLcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataLcto.Caption = "Data Lcto"
        Me.Col_DataLcto.FieldName = "Data Lançamento"
        Me.Col_DataLcto.Name = "Col_DataLcto"
        Me.Col_DataLcto.OptionsColumn.AllowEdit = False
        Me.Col_DataLcto.OptionsColumn.AllowFocus = False
        Me.Col_DataLcto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataLcto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataLcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataLcto.OptionsColumn.ReadOnly = True
        Me.Col_DataLcto.Visible = True
        Me.Col_DataLcto.VisibleIndex = 0
        Me.Col_DataLcto.Width = 96
        '
        'Col_Data
        '
        Me.Col_Data.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Data.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Data.AppearanceCell.Options.UseFont = True
        Me.Col_Data.AppearanceCell.Options.UseForeColor = True
        Me.Col_Data.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Data.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Data.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Data.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Data.AppearanceHeader.Options.UseFont = True
        Me.Col_Data.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Data.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Data.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Data.Caption = "Data Pontuação"
        Me.Col_Data.FieldName = "Data Pontuação"
        Me.Col_Data.Name = "Col_Data"
        Me.Col_Data.OptionsColumn.AllowEdit = False
        Me.Col_Data.OptionsColumn.AllowFocus = False
        Me.Col_Data.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Data.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Data.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Data.OptionsColumn.ReadOnly = True
        Me.Col_Data.Visible = True
        Me.Col_Data.VisibleIndex = 1
        Me.Col_Data.Width = 130
        '
        'Col_Contador
        '
        Me.Col_Contador.Caption = "Contador"
        Me.Col_Contador.FieldName = "Contador"
        Me.Col_Contador.Name = "Col_Contador"
        Me.Col_Contador.OptionsColumn.AllowEdit = False
        Me.Col_Contador.OptionsColumn.AllowFocus = False
        Me.Col_Contador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Contador.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Contador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Contador.OptionsColumn.ReadOnly = True
        Me.Col_Contador.OptionsFilter.AllowAutoFilter = False
        Me.Col_Contador.OptionsFilter.AllowFilter = False
        '
        'Col_Motivo
        '
        Me.Col_Motivo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Motivo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Motivo.AppearanceCell.Options.UseFont = True
        Me.Col_Motivo.AppearanceCell.Options.UseForeColor = True
        Me.Col_Motivo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Motivo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Motivo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Motivo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Motivo.AppearanceHeader.Options.UseFont = True
        Me.Col_Motivo.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Motivo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Motivo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Motivo.Caption = "Classificação"
        Me.Col_Motivo.FieldName = "Nome Motivo"
        Me.Col_Motivo.Name = "Col_Motivo"
        Me.Col_Motivo.OptionsColumn.AllowEdit = False
        Me.Col_Motivo.OptionsColumn.AllowFocus = False
        Me.Col_Motivo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Motivo.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Motivo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Motivo.OptionsColumn.ReadOnly = True
        Me.Col_Motivo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Motivo.OptionsFilter.AllowFilter = False
        Me.Col_Motivo.Visible = True
        Me.Col_Motivo.VisibleIndex = 2
        Me.Col_Motivo.Width = 254
        '
        'Col_Pontos
        '
        Me.Col_Pontos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pontos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pontos.AppearanceCell.Options.UseFont = True
        Me.Col_Pontos.AppearanceCell.Options.UseForeColor = True
        Me.Col_Pontos.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Pontos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Pontos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pontos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pontos.AppearanceHeader.Options.UseFont = True
        Me.Col_Pontos.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Pontos.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Pontos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Pontos.Caption = "Pontos"
        Me.Col_Pontos.DisplayFormat.FormatString = "G"
        Me.Col_Pontos.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Pontos.FieldName = "Quantidade Ponto"
        Me.Col_Pontos.Name = "Col_Pontos"
        Me.Col_Pontos.OptionsColumn.AllowEdit = False
        Me.Col_Pontos.OptionsColumn.AllowFocus = False
        Me.Col_Pontos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pontos.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pontos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pontos.OptionsColumn.ReadOnly = True
        Me.Col_Pontos.OptionsFilter.AllowAutoFilter = False
        Me.Col_Pontos.OptionsFilter.AllowFilter = False
        Me.Col_Pontos.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Ponto", "Total: {0:n0}")})
        Me.Col_Pontos.Visible = True
        Me.Col_Pontos.VisibleIndex = 3
        Me.Col_Pontos.Width = 94
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox4)
        Me.PanelControl2.Location = New System.Drawing.Point(608, 43)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 547)
        Me.PanelControl2.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnFiltrar)
        Me.GroupBox4.Controls.Add(Me.txtData2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.txtData1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 88)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Busca"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnFiltrar.Appearance.Options.UseForeColor = True
        Me.btnFiltrar.Location = New System.Drawing.Point(152, 56)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btnFiltrar.TabIndex = 459
        Me.btnFiltrar.Text = "Filtrar"
        '
        'txtData2
        '
        Me.txtData2.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtData2.BackColor = System.Drawing.Color.White
        Me.txtData2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtData2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtData2.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.ForeColor = System.Drawing.Color.Navy
        Me.txtData2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtData2.Location = New System.Drawing.Point(120, 24)
        Me.txtData2.MaxLength = 100
        Me.txtData2.MostrarMensagem = True
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(80, 20)
        Me.txtData2.TabIndex = 458
        Me.txtData2.Tag = "OBRIGATORIO"
        Me.txtData2.Text = "10/10/2006"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(104, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 18)
        Me.Label1.TabIndex = 457
        Me.Label1.Text = "à"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtData1
        '
        Me.txtData1.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtData1.BackColor = System.Drawing.Color.White
        Me.txtData1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtData1.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtData1.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.ForeColor = System.Drawing.Color.Navy
        Me.txtData1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtData1.Location = New System.Drawing.Point(16, 24)
        Me.txtData1.MaxLength = 100
        Me.txtData1.MostrarMensagem = True
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(80, 20)
        Me.txtData1.TabIndex = 240
        Me.txtData1.Tag = "OBRIGATORIO"
        Me.txtData1.Text = "10/10/2006"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 599)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(850, 17)
        Me.lblBarraRodape.TabIndex = 515
        Me.lblBarraRodape.Text = "F2 - Pesquisa (Loja e Classificação)   |   F3 - Inserir   |   F6 - Excluir   |   F7 - Foco Busca   |   "
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuNovo, Me.btnMenuExportar, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTXT, Me.btnMenuRelatorios, Me.btnMenuCadastros, Me.btnMenuImprimirGrade, Me.btnMenuListagemPontosPorLoja, Me.btnMenuCadastroPontosFranquias, Me.btnMenuCancelar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 61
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRelatorios), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 33
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Id = 58
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Eliminar Ficha"
        Me.btnMenuExcluir.Id = 59
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Pesquisa"
        Me.btnMenuFocoPesquisa.Id = 60
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "&Cadastros"
        Me.btnMenuCadastros.Id = 54
        Me.btnMenuCadastros.ImageIndex = 2
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroPontosFranquias)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuCadastroPontosFranquias
        '
        Me.btnMenuCadastroPontosFranquias.Caption = "Pontos de Franquia"
        Me.btnMenuCadastroPontosFranquias.Id = 57
        Me.btnMenuCadastroPontosFranquias.Name = "btnMenuCadastroPontosFranquias"
        '
        'btnMenuRelatorios
        '
        Me.btnMenuRelatorios.Caption = "&Relatórios"
        Me.btnMenuRelatorios.Id = 53
        Me.btnMenuRelatorios.ImageIndex = 3
        Me.btnMenuRelatorios.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirGrade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuListagemPontosPorLoja)})
        Me.btnMenuRelatorios.Name = "btnMenuRelatorios"
        Me.btnMenuRelatorios.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 41
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 42
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 43
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTXT
        '
        Me.btnMenuExportarTXT.Caption = "Txt"
        Me.btnMenuExportarTXT.Id = 44
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
        '
        'btnMenuImprimirGrade
        '
        Me.btnMenuImprimirGrade.Caption = "Imprime"
        Me.btnMenuImprimirGrade.Id = 55
        Me.btnMenuImprimirGrade.Name = "btnMenuImprimirGrade"
        '
        'btnMenuListagemPontosPorLoja
        '
        Me.btnMenuListagemPontosPorLoja.Caption = "Listagem de Pontos por Loja"
        Me.btnMenuListagemPontosPorLoja.Id = 56
        Me.btnMenuListagemPontosPorLoja.Name = "btnMenuListagemPontosPorLoja"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(850, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 616)
        Me.BarDockControl2.Size = New System.Drawing.Size(850, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 579)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(850, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 579)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuCadastros.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuImpressos.Image.gif")
        '
        'FRM_Lancamento_Pontos_Franquia
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(850, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Lancamento_Pontos_Franquia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Lançamento de Pontos de Franquias ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuRelatorios As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimirGrade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuListagemPontosPorLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroPontosFranquias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtQtdePontos As Controles.TextoNumerico
    Friend WithEvents lblQtdePontos As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtNomeMotivo As Controles.TextoNumerico
    Friend WithEvents lblNomeMotivo As System.Windows.Forms.Label
    Friend WithEvents txtCodigoLoja As Controles.TextoNumerico
    Friend WithEvents lblCodigoLoja As System.Windows.Forms.Label
    Friend WithEvents txtCodigoMotivo As Controles.TextoNumerico
    Friend WithEvents lblCodigoMotivo As System.Windows.Forms.Label
    Friend WithEvents txtData As Controles.TextoNumerico
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtNomeLoja As Controles.TextoNumerico
    Friend WithEvents lblNomeLoja As System.Windows.Forms.Label
    Friend WithEvents Col_Data As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Motivo As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Pontos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Col_Contador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtData1 As Controles.TextoNumerico
    Friend WithEvents txtData2 As Controles.TextoNumerico
    Friend WithEvents Col_DataLcto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataLancamento As System.Windows.Forms.Label
    Friend WithEvents lblDataLancamento As System.Windows.Forms.Label
End Class
