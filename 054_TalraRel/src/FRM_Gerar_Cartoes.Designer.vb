<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Gerar_Cartoes
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Gerar_Cartoes))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtExibe = New DevExpress.XtraEditors.LabelControl()
        Me.txtPromoterNome = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPromoterCodigo = New Controles.TextoNumerico()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCartaoFinal = New Controles.TextoNumerico()
        Me.lblEvento = New System.Windows.Forms.Label()
        Me.txtEvento = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIntervaloCartoes = New System.Windows.Forms.Label()
        Me.txtCartaoInicial = New Controles.TextoNumerico()
        Me.txtLimite = New Controles.TextoNumerico()
        Me.lblConsumoMulher = New System.Windows.Forms.Label()
        Me.lblConsumoHomem = New System.Windows.Forms.Label()
        Me.txtConsumoMulher = New Controles.TextoNumerico()
        Me.txtConsumoHomem = New Controles.TextoNumerico()
        Me.chkCobrarConsumacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHomem = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNomeIngresso = New Controles.TextoNumerico()
        Me.lblLimite = New System.Windows.Forms.Label()
        Me.lstBloqueado = New System.Windows.Forms.ListView()
        Me.ColunaNCartao = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblCodigoIngresso = New System.Windows.Forms.Label()
        Me.txtCodigoIngresso = New Controles.TextoNumerico()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaConsumacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaSexo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaConsHomem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaConsMulher = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaLimite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEvento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaIngresso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaOperador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataHora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCriarCartoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaCampos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimparConsumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDeletarIntervalo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.chkCobrarConsumacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHomem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(10, 41)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(778, 504)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtExibe)
        Me.GroupBox2.Controls.Add(Me.txtPromoterNome)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtPromoterCodigo)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.txtCartaoFinal)
        Me.GroupBox2.Controls.Add(Me.lblEvento)
        Me.GroupBox2.Controls.Add(Me.txtEvento)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblIntervaloCartoes)
        Me.GroupBox2.Controls.Add(Me.txtCartaoInicial)
        Me.GroupBox2.Controls.Add(Me.txtLimite)
        Me.GroupBox2.Controls.Add(Me.lblConsumoMulher)
        Me.GroupBox2.Controls.Add(Me.lblConsumoHomem)
        Me.GroupBox2.Controls.Add(Me.txtConsumoMulher)
        Me.GroupBox2.Controls.Add(Me.txtConsumoHomem)
        Me.GroupBox2.Controls.Add(Me.chkCobrarConsumacao)
        Me.GroupBox2.Controls.Add(Me.chkHomem)
        Me.GroupBox2.Controls.Add(Me.txtNomeIngresso)
        Me.GroupBox2.Controls.Add(Me.lblLimite)
        Me.GroupBox2.Controls.Add(Me.lstBloqueado)
        Me.GroupBox2.Controls.Add(Me.lblCodigoIngresso)
        Me.GroupBox2.Controls.Add(Me.txtCodigoIngresso)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(760, 304)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Cadastro"
        '
        'txtExibe
        '
        Me.txtExibe.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.txtExibe.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.txtExibe.Appearance.Font = New System.Drawing.Font("Arial Narrow", 40.0!, System.Drawing.FontStyle.Bold)
        Me.txtExibe.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtExibe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtExibe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtExibe.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtExibe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtExibe.Location = New System.Drawing.Point(280, 232)
        Me.txtExibe.Name = "txtExibe"
        Me.txtExibe.Size = New System.Drawing.Size(244, 72)
        Me.txtExibe.TabIndex = 433
        Me.txtExibe.Text = "12345678"
        Me.txtExibe.Visible = False
        '
        'txtPromoterNome
        '
        Me.txtPromoterNome.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtPromoterNome.BackColor = System.Drawing.Color.White
        Me.txtPromoterNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtPromoterNome.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtPromoterNome.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtPromoterNome.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPromoterNome.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPromoterNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa_Numerico
        Me.txtPromoterNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtPromoterNome.Location = New System.Drawing.Point(496, 112)
        Me.txtPromoterNome.MostrarMensagem = True
        Me.txtPromoterNome.Name = "txtPromoterNome"
        Me.txtPromoterNome.ReadOnly = True
        Me.txtPromoterNome.Size = New System.Drawing.Size(192, 32)
        Me.txtPromoterNome.TabIndex = 432
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(424, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 18)
        Me.Label6.TabIndex = 431
        Me.Label6.Text = "Promoter"
        '
        'txtPromoterCodigo
        '
        Me.txtPromoterCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtPromoterCodigo.BackColor = System.Drawing.Color.White
        Me.txtPromoterCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtPromoterCodigo.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtPromoterCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtPromoterCodigo.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPromoterCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoterCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa_Numerico
        Me.txtPromoterCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtPromoterCodigo.Location = New System.Drawing.Point(424, 112)
        Me.txtPromoterCodigo.MostrarMensagem = True
        Me.txtPromoterCodigo.Name = "txtPromoterCodigo"
        Me.txtPromoterCodigo.Size = New System.Drawing.Size(64, 32)
        Me.txtPromoterCodigo.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(424, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(312, 128)
        Me.GroupBox3.TabIndex = 426
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Instruções"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(16, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 18)
        Me.Label5.TabIndex = 398
        Me.Label5.Text = "4 - Aperte a tecla <F2>"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(16, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 18)
        Me.Label4.TabIndex = 397
        Me.Label4.Text = "3 - Escolha se tem consumação ou não"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(16, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(290, 18)
        Me.Label3.TabIndex = 396
        Me.Label3.Text = "2 - Escolha Homem ou Mulher (sem o click)"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(16, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(260, 18)
        Me.Label2.TabIndex = 395
        Me.Label2.Text = "1- Digite o intervalo de cartões desejados"
        '
        'txtCartaoFinal
        '
        Me.txtCartaoFinal.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCartaoFinal.BackColor = System.Drawing.Color.White
        Me.txtCartaoFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCartaoFinal.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtCartaoFinal.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtCartaoFinal.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.[Decimal]
        Me.txtCartaoFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtCartaoFinal.Location = New System.Drawing.Point(128, 48)
        Me.txtCartaoFinal.MaxLength = 14
        Me.txtCartaoFinal.MostrarMensagem = True
        Me.txtCartaoFinal.Name = "txtCartaoFinal"
        Me.txtCartaoFinal.Size = New System.Drawing.Size(160, 32)
        Me.txtCartaoFinal.TabIndex = 1
        Me.txtCartaoFinal.Text = "11000"
        '
        'lblEvento
        '
        Me.lblEvento.BackColor = System.Drawing.Color.Transparent
        Me.lblEvento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvento.ForeColor = System.Drawing.Color.Navy
        Me.lblEvento.Location = New System.Drawing.Point(8, 160)
        Me.lblEvento.Name = "lblEvento"
        Me.lblEvento.Size = New System.Drawing.Size(208, 18)
        Me.lblEvento.TabIndex = 417
        Me.lblEvento.Text = "Evento / Festa / Convidado de"
        '
        'txtEvento
        '
        Me.txtEvento.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtEvento.BackColor = System.Drawing.Color.White
        Me.txtEvento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtEvento.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtEvento.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtEvento.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.ForeColor = System.Drawing.Color.Navy
        Me.txtEvento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtEvento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtEvento.Location = New System.Drawing.Point(8, 184)
        Me.txtEvento.MostrarMensagem = True
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Size = New System.Drawing.Size(368, 32)
        Me.txtEvento.TabIndex = 8
        Me.txtEvento.Text = "FESTA DO CAFONA"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(96, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 23)
        Me.Label1.TabIndex = 395
        Me.Label1.Text = "a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIntervaloCartoes
        '
        Me.lblIntervaloCartoes.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervaloCartoes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntervaloCartoes.ForeColor = System.Drawing.Color.Navy
        Me.lblIntervaloCartoes.Location = New System.Drawing.Point(8, 24)
        Me.lblIntervaloCartoes.Name = "lblIntervaloCartoes"
        Me.lblIntervaloCartoes.Size = New System.Drawing.Size(200, 18)
        Me.lblIntervaloCartoes.TabIndex = 394
        Me.lblIntervaloCartoes.Text = "Intervalo de Cartões a Criar"
        '
        'txtCartaoInicial
        '
        Me.txtCartaoInicial.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCartaoInicial.BackColor = System.Drawing.Color.White
        Me.txtCartaoInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCartaoInicial.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtCartaoInicial.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtCartaoInicial.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.[Decimal]
        Me.txtCartaoInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtCartaoInicial.Location = New System.Drawing.Point(8, 48)
        Me.txtCartaoInicial.MaxLength = 14
        Me.txtCartaoInicial.MostrarMensagem = True
        Me.txtCartaoInicial.Name = "txtCartaoInicial"
        Me.txtCartaoInicial.Size = New System.Drawing.Size(80, 32)
        Me.txtCartaoInicial.TabIndex = 0
        Me.txtCartaoInicial.Text = "10001"
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtLimite.BackColor = System.Drawing.Color.White
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtLimite.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa_Numerico
        Me.txtLimite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtLimite.Location = New System.Drawing.Point(264, 112)
        Me.txtLimite.MostrarMensagem = True
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.Size = New System.Drawing.Size(120, 32)
        Me.txtLimite.TabIndex = 6
        Me.txtLimite.Text = "100,00"
        '
        'lblConsumoMulher
        '
        Me.lblConsumoMulher.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumoMulher.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumoMulher.ForeColor = System.Drawing.Color.Navy
        Me.lblConsumoMulher.Location = New System.Drawing.Point(136, 88)
        Me.lblConsumoMulher.Name = "lblConsumoMulher"
        Me.lblConsumoMulher.Size = New System.Drawing.Size(152, 18)
        Me.lblConsumoMulher.TabIndex = 413
        Me.lblConsumoMulher.Text = "R$ Cons. Mulher"
        '
        'lblConsumoHomem
        '
        Me.lblConsumoHomem.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumoHomem.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumoHomem.ForeColor = System.Drawing.Color.Navy
        Me.lblConsumoHomem.Location = New System.Drawing.Point(8, 88)
        Me.lblConsumoHomem.Name = "lblConsumoHomem"
        Me.lblConsumoHomem.Size = New System.Drawing.Size(152, 18)
        Me.lblConsumoHomem.TabIndex = 412
        Me.lblConsumoHomem.Text = "R$ Cons. Homem"
        '
        'txtConsumoMulher
        '
        Me.txtConsumoMulher.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumoMulher.BackColor = System.Drawing.Color.White
        Me.txtConsumoMulher.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtConsumoMulher.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtConsumoMulher.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtConsumoMulher.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumoMulher.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumoMulher.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa_Numerico
        Me.txtConsumoMulher.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtConsumoMulher.Location = New System.Drawing.Point(136, 112)
        Me.txtConsumoMulher.MostrarMensagem = True
        Me.txtConsumoMulher.Name = "txtConsumoMulher"
        Me.txtConsumoMulher.Size = New System.Drawing.Size(104, 32)
        Me.txtConsumoMulher.TabIndex = 5
        Me.txtConsumoMulher.Text = "25,00"
        '
        'txtConsumoHomem
        '
        Me.txtConsumoHomem.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumoHomem.BackColor = System.Drawing.Color.White
        Me.txtConsumoHomem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtConsumoHomem.EnterTab = Controles.TextoNumerico.SimNao.[NAO]
        Me.txtConsumoHomem.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtConsumoHomem.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumoHomem.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumoHomem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa_Numerico
        Me.txtConsumoHomem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtConsumoHomem.Location = New System.Drawing.Point(8, 112)
        Me.txtConsumoHomem.MostrarMensagem = True
        Me.txtConsumoHomem.Name = "txtConsumoHomem"
        Me.txtConsumoHomem.Size = New System.Drawing.Size(104, 32)
        Me.txtConsumoHomem.TabIndex = 4
        Me.txtConsumoHomem.Text = "50,00"
        '
        'chkCobrarConsumacao
        '
        Me.chkCobrarConsumacao.Location = New System.Drawing.Point(576, 48)
        Me.chkCobrarConsumacao.Name = "chkCobrarConsumacao"
        Me.chkCobrarConsumacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkCobrarConsumacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarConsumacao.Properties.Appearance.Options.UseFont = True
        Me.chkCobrarConsumacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCobrarConsumacao.Properties.Caption = "Cobrar Consumação"
        Me.chkCobrarConsumacao.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkCobrarConsumacao.Size = New System.Drawing.Size(160, 22)
        Me.chkCobrarConsumacao.TabIndex = 3
        Me.chkCobrarConsumacao.ToolTip = "Indica se os cartões terão consumação mínima."
        Me.chkCobrarConsumacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkHomem
        '
        Me.chkHomem.Location = New System.Drawing.Point(424, 48)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkHomem.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkHomem.Properties.Appearance.Options.UseFont = True
        Me.chkHomem.Properties.Appearance.Options.UseForeColor = True
        Me.chkHomem.Properties.Caption = "Homem"
        Me.chkHomem.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkHomem.Size = New System.Drawing.Size(96, 22)
        Me.chkHomem.TabIndex = 2
        Me.chkHomem.ToolTip = "Indica se os cartões serão usados por Homem ou Mulher (desmarcado)."
        Me.chkHomem.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNomeIngresso
        '
        Me.txtNomeIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtNomeIngresso.BackColor = System.Drawing.Color.White
        Me.txtNomeIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtNomeIngresso.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtNomeIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtNomeIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNomeIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtNomeIngresso.Location = New System.Drawing.Point(144, 256)
        Me.txtNomeIngresso.MostrarMensagem = True
        Me.txtNomeIngresso.Name = "txtNomeIngresso"
        Me.txtNomeIngresso.ReadOnly = True
        Me.txtNomeIngresso.Size = New System.Drawing.Size(232, 32)
        Me.txtNomeIngresso.TabIndex = 9
        Me.txtNomeIngresso.TabStop = False
        Me.txtNomeIngresso.Text = "ENTRADA HOMEM"
        '
        'lblLimite
        '
        Me.lblLimite.BackColor = System.Drawing.Color.Transparent
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.Color.Navy
        Me.lblLimite.Location = New System.Drawing.Point(264, 88)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(152, 18)
        Me.lblLimite.TabIndex = 415
        Me.lblLimite.Text = "R$ Limite de Cons."
        '
        'lstBloqueado
        '
        Me.lstBloqueado.BackColor = System.Drawing.Color.LightCyan
        Me.lstBloqueado.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaNCartao})
        Me.lstBloqueado.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstBloqueado.FullRowSelect = True
        Me.lstBloqueado.GridLines = True
        Me.lstBloqueado.HideSelection = False
        Me.lstBloqueado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstBloqueado.Location = New System.Drawing.Point(520, 200)
        Me.lstBloqueado.MultiSelect = False
        Me.lstBloqueado.Name = "lstBloqueado"
        Me.lstBloqueado.Size = New System.Drawing.Size(64, 88)
        Me.lstBloqueado.TabIndex = 425
        Me.lstBloqueado.UseCompatibleStateImageBehavior = False
        Me.lstBloqueado.View = System.Windows.Forms.View.Details
        Me.lstBloqueado.Visible = False
        '
        'ColunaNCartao
        '
        Me.ColunaNCartao.Text = "Cartão"
        '
        'lblCodigoIngresso
        '
        Me.lblCodigoIngresso.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoIngresso.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoIngresso.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigoIngresso.Location = New System.Drawing.Point(5, 232)
        Me.lblCodigoIngresso.Name = "lblCodigoIngresso"
        Me.lblCodigoIngresso.Size = New System.Drawing.Size(120, 18)
        Me.lblCodigoIngresso.TabIndex = 419
        Me.lblCodigoIngresso.Text = "Código Ingresso"
        '
        'txtCodigoIngresso
        '
        Me.txtCodigoIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCodigoIngresso.BackColor = System.Drawing.Color.White
        Me.txtCodigoIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCodigoIngresso.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCodigoIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONA_TUDO
        Me.txtCodigoIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.[Decimal]
        Me.txtCodigoIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CARACTERE
        Me.txtCodigoIngresso.Location = New System.Drawing.Point(5, 256)
        Me.txtCodigoIngresso.MostrarMensagem = True
        Me.txtCodigoIngresso.Name = "txtCodigoIngresso"
        Me.txtCodigoIngresso.Size = New System.Drawing.Size(128, 32)
        Me.txtCodigoIngresso.TabIndex = 9
        Me.txtCodigoIngresso.Text = "7"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 320)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(760, 176)
        Me.GridControl2.TabIndex = 1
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaInicio, Me.ColunaFim, Me.ColunaConsumacao, Me.ColunaSexo, Me.ColunaConsHomem, Me.ColunaConsMulher, Me.ColunaLimite, Me.ColunaEvento, Me.ColunaIngresso, Me.ColunaOperador, Me.ColunaCaixa, Me.ColunaDataHora})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaInicio, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaInicio
        '
        Me.ColunaInicio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaInicio.AppearanceCell.Options.UseForeColor = True
        Me.ColunaInicio.Caption = "Início"
        Me.ColunaInicio.FieldName = "Cartão Início"
        Me.ColunaInicio.Name = "ColunaInicio"
        Me.ColunaInicio.OptionsColumn.AllowEdit = False
        Me.ColunaInicio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaInicio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaInicio.OptionsColumn.ReadOnly = True
        Me.ColunaInicio.OptionsFilter.AllowAutoFilter = False
        Me.ColunaInicio.OptionsFilter.AllowFilter = False
        Me.ColunaInicio.Visible = True
        Me.ColunaInicio.VisibleIndex = 0
        Me.ColunaInicio.Width = 58
        '
        'ColunaFim
        '
        Me.ColunaFim.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFim.AppearanceCell.Options.UseForeColor = True
        Me.ColunaFim.Caption = "Fim"
        Me.ColunaFim.FieldName = "Cartão Fim"
        Me.ColunaFim.Name = "ColunaFim"
        Me.ColunaFim.OptionsColumn.AllowEdit = False
        Me.ColunaFim.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaFim.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaFim.OptionsColumn.ReadOnly = True
        Me.ColunaFim.OptionsFilter.AllowAutoFilter = False
        Me.ColunaFim.OptionsFilter.AllowFilter = False
        Me.ColunaFim.Visible = True
        Me.ColunaFim.VisibleIndex = 1
        Me.ColunaFim.Width = 56
        '
        'ColunaConsumacao
        '
        Me.ColunaConsumacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaConsumacao.AppearanceCell.Options.UseForeColor = True
        Me.ColunaConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.Caption = "Consumação"
        Me.ColunaConsumacao.FieldName = "Consumação"
        Me.ColunaConsumacao.Name = "ColunaConsumacao"
        Me.ColunaConsumacao.OptionsColumn.AllowEdit = False
        Me.ColunaConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.ReadOnly = True
        Me.ColunaConsumacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaConsumacao.OptionsFilter.AllowFilter = False
        Me.ColunaConsumacao.Visible = True
        Me.ColunaConsumacao.VisibleIndex = 2
        '
        'ColunaSexo
        '
        Me.ColunaSexo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSexo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSexo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.Caption = "Homem"
        Me.ColunaSexo.FieldName = "Homem"
        Me.ColunaSexo.Name = "ColunaSexo"
        Me.ColunaSexo.OptionsColumn.AllowEdit = False
        Me.ColunaSexo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.ReadOnly = True
        Me.ColunaSexo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSexo.OptionsFilter.AllowFilter = False
        Me.ColunaSexo.Visible = True
        Me.ColunaSexo.VisibleIndex = 3
        Me.ColunaSexo.Width = 53
        '
        'ColunaConsHomem
        '
        Me.ColunaConsHomem.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaConsHomem.AppearanceCell.Options.UseForeColor = True
        Me.ColunaConsHomem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaConsHomem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaConsHomem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaConsHomem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaConsHomem.Caption = "Cons. Homem"
        Me.ColunaConsHomem.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaConsHomem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaConsHomem.FieldName = "Valor Consumação Homem"
        Me.ColunaConsHomem.Name = "ColunaConsHomem"
        Me.ColunaConsHomem.OptionsColumn.AllowEdit = False
        Me.ColunaConsHomem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsHomem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsHomem.OptionsColumn.ReadOnly = True
        Me.ColunaConsHomem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaConsHomem.OptionsFilter.AllowFilter = False
        Me.ColunaConsHomem.Visible = True
        Me.ColunaConsHomem.VisibleIndex = 4
        Me.ColunaConsHomem.Width = 83
        '
        'ColunaConsMulher
        '
        Me.ColunaConsMulher.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaConsMulher.AppearanceCell.Options.UseForeColor = True
        Me.ColunaConsMulher.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaConsMulher.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaConsMulher.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaConsMulher.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaConsMulher.Caption = "Cons. Mulher"
        Me.ColunaConsMulher.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaConsMulher.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaConsMulher.FieldName = "Valor Consumação Mulher"
        Me.ColunaConsMulher.Name = "ColunaConsMulher"
        Me.ColunaConsMulher.OptionsColumn.AllowEdit = False
        Me.ColunaConsMulher.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsMulher.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsMulher.OptionsColumn.ReadOnly = True
        Me.ColunaConsMulher.OptionsFilter.AllowAutoFilter = False
        Me.ColunaConsMulher.OptionsFilter.AllowFilter = False
        Me.ColunaConsMulher.Visible = True
        Me.ColunaConsMulher.VisibleIndex = 5
        Me.ColunaConsMulher.Width = 74
        '
        'ColunaLimite
        '
        Me.ColunaLimite.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaLimite.AppearanceCell.Options.UseForeColor = True
        Me.ColunaLimite.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLimite.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLimite.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLimite.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLimite.Caption = "Limite"
        Me.ColunaLimite.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaLimite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaLimite.FieldName = "Limite"
        Me.ColunaLimite.Name = "ColunaLimite"
        Me.ColunaLimite.OptionsColumn.AllowEdit = False
        Me.ColunaLimite.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.ReadOnly = True
        Me.ColunaLimite.OptionsFilter.AllowAutoFilter = False
        Me.ColunaLimite.OptionsFilter.AllowFilter = False
        Me.ColunaLimite.Visible = True
        Me.ColunaLimite.VisibleIndex = 6
        Me.ColunaLimite.Width = 67
        '
        'ColunaEvento
        '
        Me.ColunaEvento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaEvento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaEvento.Caption = "Evento"
        Me.ColunaEvento.FieldName = "Evento"
        Me.ColunaEvento.Name = "ColunaEvento"
        Me.ColunaEvento.OptionsColumn.AllowEdit = False
        Me.ColunaEvento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEvento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEvento.OptionsColumn.ReadOnly = True
        Me.ColunaEvento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaEvento.OptionsFilter.AllowFilter = False
        Me.ColunaEvento.Visible = True
        Me.ColunaEvento.VisibleIndex = 7
        Me.ColunaEvento.Width = 157
        '
        'ColunaIngresso
        '
        Me.ColunaIngresso.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaIngresso.AppearanceCell.Options.UseForeColor = True
        Me.ColunaIngresso.Caption = "Ingresso"
        Me.ColunaIngresso.FieldName = "Ingresso"
        Me.ColunaIngresso.Name = "ColunaIngresso"
        Me.ColunaIngresso.OptionsColumn.AllowEdit = False
        Me.ColunaIngresso.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaIngresso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaIngresso.OptionsColumn.ReadOnly = True
        Me.ColunaIngresso.OptionsFilter.AllowAutoFilter = False
        Me.ColunaIngresso.OptionsFilter.AllowFilter = False
        Me.ColunaIngresso.Visible = True
        Me.ColunaIngresso.VisibleIndex = 8
        Me.ColunaIngresso.Width = 153
        '
        'ColunaOperador
        '
        Me.ColunaOperador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOperador.AppearanceCell.Options.UseForeColor = True
        Me.ColunaOperador.Caption = "Operador"
        Me.ColunaOperador.FieldName = "Operador"
        Me.ColunaOperador.Name = "ColunaOperador"
        Me.ColunaOperador.OptionsColumn.AllowEdit = False
        Me.ColunaOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.ReadOnly = True
        Me.ColunaOperador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaOperador.OptionsFilter.AllowFilter = False
        Me.ColunaOperador.Visible = True
        Me.ColunaOperador.VisibleIndex = 9
        Me.ColunaOperador.Width = 118
        '
        'ColunaCaixa
        '
        Me.ColunaCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColunaCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColunaCaixa.Caption = "Nº Caixa"
        Me.ColunaCaixa.FieldName = "Nº Caixa"
        Me.ColunaCaixa.Name = "ColunaCaixa"
        Me.ColunaCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaCaixa.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCaixa.OptionsFilter.AllowFilter = False
        Me.ColunaCaixa.Visible = True
        Me.ColunaCaixa.VisibleIndex = 10
        Me.ColunaCaixa.Width = 66
        '
        'ColunaDataHora
        '
        Me.ColunaDataHora.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataHora.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataHora.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.Caption = "Data/Hora"
        Me.ColunaDataHora.FieldName = "Data/Hora"
        Me.ColunaDataHora.Name = "ColunaDataHora"
        Me.ColunaDataHora.OptionsColumn.AllowEdit = False
        Me.ColunaDataHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.ReadOnly = True
        Me.ColunaDataHora.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDataHora.OptionsFilter.AllowFilter = False
        Me.ColunaDataHora.Visible = True
        Me.ColunaDataHora.VisibleIndex = 11
        Me.ColunaDataHora.Width = 80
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
        'lblRodape
        '
        Me.lblRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Location = New System.Drawing.Point(0, 555)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(64, 19)
        Me.lblRodape.TabIndex = 481
        Me.lblRodape.Text = "Operador:"
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraOperador.Location = New System.Drawing.Point(64, 555)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(738, 19)
        Me.lblBarraOperador.TabIndex = 482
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuCriarCartoes, Me.btnMenuLimpaCampos, Me.btnMenuLimparConsumo, Me.btnMenuDeletarIntervalo})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit2})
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
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCriarCartoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaCampos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimparConsumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDeletarIntervalo)})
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
        'btnMenuCriarCartoes
        '
        Me.btnMenuCriarCartoes.Caption = "Criar Cartões"
        Me.btnMenuCriarCartoes.Id = 19
        Me.btnMenuCriarCartoes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuCriarCartoes.Name = "btnMenuCriarCartoes"
        Me.btnMenuCriarCartoes.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuLimpaCampos
        '
        Me.btnMenuLimpaCampos.Caption = "Limpar Campos"
        Me.btnMenuLimpaCampos.Id = 20
        Me.btnMenuLimpaCampos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuLimpaCampos.Name = "btnMenuLimpaCampos"
        Me.btnMenuLimpaCampos.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuLimparConsumo
        '
        Me.btnMenuLimparConsumo.Caption = "Limpar Consumo"
        Me.btnMenuLimparConsumo.Id = 21
        Me.btnMenuLimparConsumo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimparConsumo.Name = "btnMenuLimparConsumo"
        Me.btnMenuLimparConsumo.ShortcutKeyDisplayString = "F8"
        '
        'btnMenuDeletarIntervalo
        '
        Me.btnMenuDeletarIntervalo.Caption = "Deletar intervalo de Cartões (Del na lista)"
        Me.btnMenuDeletarIntervalo.Id = 22
        Me.btnMenuDeletarIntervalo.Name = "btnMenuDeletarIntervalo"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(800, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 574)
        Me.BarDockControl2.Size = New System.Drawing.Size(800, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 537)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(800, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 537)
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
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'FRM_Gerar_Cartoes
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(800, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Gerar_Cartoes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Gerador de Cartões de Entrada ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.chkCobrarConsumacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHomem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExibe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCriarCartoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpaCampos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimparConsumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDeletarIntervalo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblConsumoMulher As System.Windows.Forms.Label
    Friend WithEvents lblConsumoHomem As System.Windows.Forms.Label
    Friend WithEvents txtConsumoMulher As Controles.TextoNumerico
    Friend WithEvents txtConsumoHomem As Controles.TextoNumerico
    Friend WithEvents chkCobrarConsumacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHomem As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCartaoFinal As Controles.TextoNumerico
    Friend WithEvents lblIntervaloCartoes As System.Windows.Forms.Label
    Friend WithEvents txtCartaoInicial As Controles.TextoNumerico
    Friend WithEvents lblCodigoIngresso As System.Windows.Forms.Label
    Friend WithEvents txtCodigoIngresso As Controles.TextoNumerico
    Friend WithEvents lblEvento As System.Windows.Forms.Label
    Friend WithEvents txtEvento As Controles.TextoNumerico
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents txtNomeIngresso As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    Friend WithEvents ColunaNCartao As System.Windows.Forms.ColumnHeader


    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaInicio As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaFim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSexo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaConsHomem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaConsMulher As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaLimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEvento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaIngresso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataHora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    Friend WithEvents lstBloqueado As System.Windows.Forms.ListView
    Friend WithEvents txtPromoterNome As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPromoterCodigo As Controles.TextoNumerico
End Class
