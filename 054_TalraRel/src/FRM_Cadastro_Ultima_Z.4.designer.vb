Imports Util.Funcoes

Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento abaixo é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtTP01 = New Controles.TextoNumerico()
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtVersaoSoftwareBasico = New Controles.TextoNumerico()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTipoECF = New Controles.TextoNumerico()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtNumeroOrdemUsuario = New Controles.TextoNumerico()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNumeroCaixa = New Controles.TextoNumerico()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtModeloECF = New Controles.TextoNumerico()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtMarcaECF = New Controles.TextoNumerico()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDataSoftwareBasico = New Controles.TextoNumerico()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDataEmissaoZ = New Controles.TextoNumerico()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCRZ = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCRO = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCOO = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtVendaLiquida = New Controles.TextoNumerico()
        Me.txtTotalizadorSuprimento = New Controles.TextoNumerico()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtTotalizadorGeral = New Controles.TextoNumerico()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtVendaBruta = New Controles.TextoNumerico()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtTotalizadorSubstituicaoTributariaISSQN = New Controles.TextoNumerico()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtTotalizadorNaoIncidenciaISSQN = New Controles.TextoNumerico()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtTotalizadorSubstituicaoTributariaICMS = New Controles.TextoNumerico()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtTotalizadorNaoIncidenciaICMS = New Controles.TextoNumerico()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtTotalizadorDescontoISSQN = New Controles.TextoNumerico()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtTotalizadorIsencaoICMS = New Controles.TextoNumerico()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtTotalizadorIsencaoISSQN = New Controles.TextoNumerico()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTotalizadorDescontoICMS = New Controles.TextoNumerico()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtTotalizadorAcrescimosISSQN = New Controles.TextoNumerico()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtTotalizadorCancelamentoICMS = New Controles.TextoNumerico()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtTotalizadorCancelamentoISSQN = New Controles.TextoNumerico()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtTotalizadorAcrescimosICMS = New Controles.TextoNumerico()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbTP16 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP16 = New Controles.TextoNumerico()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbTP15 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP15 = New Controles.TextoNumerico()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbTP14 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP14 = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbTP13 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP13 = New Controles.TextoNumerico()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbTP12 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP12 = New Controles.TextoNumerico()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cbTP11 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP11 = New Controles.TextoNumerico()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbTP10 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP10 = New Controles.TextoNumerico()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbTP09 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP09 = New Controles.TextoNumerico()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbTP08 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP08 = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbTP07 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP07 = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbTP06 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP06 = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbTP05 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP05 = New Controles.TextoNumerico()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbTP04 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP04 = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbTP03 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP03 = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbTP02 = New Stimulsoft.Controls.StiComboBox()
        Me.txtTP02 = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbTP01 = New Stimulsoft.Controls.StiComboBox()
        Me.lblTipoTP01 = New System.Windows.Forms.Label()
        Me.txtCalculoBaseTP16 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP15 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP14 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP13 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP12 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP11 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP10 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP09 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP08 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP07 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP06 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP05 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP04 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP03 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP02 = New Controles.TextoNumerico()
        Me.txtCalculoBaseTP01 = New Controles.TextoNumerico()
        Me.lblBaseCalculTP01 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHoraEmissaoZ = New DevExpress.XtraEditors.TimeEdit()
        Me.txtHoraSoftwareBasico = New DevExpress.XtraEditors.TimeEdit()
        Me.txtTotalizadorSangria = New Controles.TextoNumerico()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDataMovimento = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNumeroSerieECF = New Controles.TextoNumerico()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtNumeroECF = New Controles.TextoNumerico()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaDataMovimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNumeroSerieECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNumeroECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMarcaECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaModeloECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTipoECF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCOO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCRO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCRZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataHoraEmissaoZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNumeroCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblID = New System.Windows.Forms.Label()
        Me.chkManual = New Stimulsoft.Controls.StiCheckBox()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarLivrosFiscaisReducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblCtrlRodape = New DevExpress.XtraEditors.LabelControl()
        Me.panelDataGrid.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtHoraEmissaoZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraSoftwareBasico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTP01
        '
        Me.txtTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP01.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP01.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtTP01.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP01.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtTP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP01.ForeColor = System.Drawing.Color.Navy
        Me.txtTP01.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP01.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtTP01.Location = New System.Drawing.Point(456, 36)
        Me.txtTP01.MaxLength = 5
        Me.txtTP01.Name = "txtTP01"
        Me.txtTP01.Size = New System.Drawing.Size(48, 20)
        Me.txtTP01.TabIndex = 17
        Me.txtTP01.Tag = "OBRIGATORIO"
        Me.txtTP01.Text = "00,00"
        Me.txtTP01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GroupBox1)
        Me.panelDataGrid.Controls.Add(Me.GroupBox2)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(8, 40)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(1002, 641)
        Me.panelDataGrid.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtVersaoSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtTipoECF)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtNumeroOrdemUsuario)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtNumeroCaixa)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtModeloECF)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtMarcaECF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtDataSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtDataEmissaoZ)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtCRZ)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtCRO)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtCOO)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtVendaLiquida)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSuprimento)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorGeral)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.txtVendaBruta)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSubstituicaoTributariaISSQN)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorNaoIncidenciaISSQN)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSubstituicaoTributariaICMS)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorNaoIncidenciaICMS)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorDescontoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorIsencaoICMS)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorIsencaoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorDescontoICMS)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorAcrescimosISSQN)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorCancelamentoICMS)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorCancelamentoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorAcrescimosICMS)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.cbTP16)
        Me.GroupBox1.Controls.Add(Me.txtTP16)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cbTP15)
        Me.GroupBox1.Controls.Add(Me.txtTP15)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbTP14)
        Me.GroupBox1.Controls.Add(Me.txtTP14)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cbTP13)
        Me.GroupBox1.Controls.Add(Me.txtTP13)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.cbTP12)
        Me.GroupBox1.Controls.Add(Me.txtTP12)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.cbTP11)
        Me.GroupBox1.Controls.Add(Me.txtTP11)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.cbTP10)
        Me.GroupBox1.Controls.Add(Me.txtTP10)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.cbTP09)
        Me.GroupBox1.Controls.Add(Me.txtTP09)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.cbTP08)
        Me.GroupBox1.Controls.Add(Me.txtTP08)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cbTP07)
        Me.GroupBox1.Controls.Add(Me.txtTP07)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cbTP06)
        Me.GroupBox1.Controls.Add(Me.txtTP06)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cbTP05)
        Me.GroupBox1.Controls.Add(Me.txtTP05)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cbTP04)
        Me.GroupBox1.Controls.Add(Me.txtTP04)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbTP03)
        Me.GroupBox1.Controls.Add(Me.txtTP03)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbTP02)
        Me.GroupBox1.Controls.Add(Me.txtTP02)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbTP01)
        Me.GroupBox1.Controls.Add(Me.txtTP01)
        Me.GroupBox1.Controls.Add(Me.lblTipoTP01)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP16)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP15)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP14)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP13)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP12)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP11)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP10)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP09)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP08)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP07)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP06)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP05)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP04)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP03)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP02)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP01)
        Me.GroupBox1.Controls.Add(Me.lblBaseCalculTP01)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtHoraEmissaoZ)
        Me.GroupBox1.Controls.Add(Me.txtHoraSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSangria)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.txtDataMovimento)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtNumeroSerieECF)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtNumeroECF)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(981, 424)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(872, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 12)
        Me.Label50.TabIndex = 375
        Me.Label50.Text = "(R$)"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(456, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 12)
        Me.Label49.TabIndex = 374
        Me.Label49.Text = "(%)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(16, 204)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(136, 20)
        Me.Label48.TabIndex = 373
        Me.Label48.Text = "(Hora Emissão Z)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVersaoSoftwareBasico
        '
        Me.txtVersaoSoftwareBasico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersaoSoftwareBasico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersaoSoftwareBasico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtVersaoSoftwareBasico.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersaoSoftwareBasico.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtVersaoSoftwareBasico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersaoSoftwareBasico.ForeColor = System.Drawing.Color.Navy
        Me.txtVersaoSoftwareBasico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtVersaoSoftwareBasico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtVersaoSoftwareBasico.Location = New System.Drawing.Point(168, 396)
        Me.txtVersaoSoftwareBasico.MaxLength = 10
        Me.txtVersaoSoftwareBasico.Name = "txtVersaoSoftwareBasico"
        Me.txtVersaoSoftwareBasico.Size = New System.Drawing.Size(80, 20)
        Me.txtVersaoSoftwareBasico.TabIndex = 15
        Me.txtVersaoSoftwareBasico.Tag = ""
        Me.txtVersaoSoftwareBasico.Text = "01.00.01"
        Me.txtVersaoSoftwareBasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 396)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 371
        Me.Label19.Text = "(Versão do SB)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTipoECF
        '
        Me.txtTipoECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTipoECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtTipoECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoECF.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtTipoECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoECF.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtTipoECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtTipoECF.Location = New System.Drawing.Point(168, 372)
        Me.txtTipoECF.MaxLength = 50
        Me.txtTipoECF.Name = "txtTipoECF"
        Me.txtTipoECF.Size = New System.Drawing.Size(80, 20)
        Me.txtTipoECF.TabIndex = 14
        Me.txtTipoECF.Tag = ""
        Me.txtTipoECF.Text = "ECF-IF"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 372)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 20)
        Me.Label21.TabIndex = 369
        Me.Label21.Text = "(Tipo ECF)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroOrdemUsuario
        '
        Me.txtNumeroOrdemUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroOrdemUsuario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroOrdemUsuario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtNumeroOrdemUsuario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroOrdemUsuario.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtNumeroOrdemUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroOrdemUsuario.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroOrdemUsuario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumeroOrdemUsuario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtNumeroOrdemUsuario.Location = New System.Drawing.Point(184, 348)
        Me.txtNumeroOrdemUsuario.MaxLength = 4
        Me.txtNumeroOrdemUsuario.Name = "txtNumeroOrdemUsuario"
        Me.txtNumeroOrdemUsuario.Size = New System.Drawing.Size(64, 20)
        Me.txtNumeroOrdemUsuario.TabIndex = 13
        Me.txtNumeroOrdemUsuario.Tag = ""
        Me.txtNumeroOrdemUsuario.Text = "1"
        Me.txtNumeroOrdemUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 348)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 20)
        Me.Label25.TabIndex = 365
        Me.Label25.Text = "(Nº Ordem Usuário)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroCaixa
        '
        Me.txtNumeroCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtNumeroCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtNumeroCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumeroCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtNumeroCaixa.Location = New System.Drawing.Point(184, 324)
        Me.txtNumeroCaixa.MaxLength = 4
        Me.txtNumeroCaixa.Name = "txtNumeroCaixa"
        Me.txtNumeroCaixa.Size = New System.Drawing.Size(64, 20)
        Me.txtNumeroCaixa.TabIndex = 12
        Me.txtNumeroCaixa.Tag = ""
        Me.txtNumeroCaixa.Text = "3"
        Me.txtNumeroCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(16, 324)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(136, 20)
        Me.Label29.TabIndex = 361
        Me.Label29.Text = "(Nº Caixa)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModeloECF
        '
        Me.txtModeloECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModeloECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtModeloECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloECF.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtModeloECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloECF.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtModeloECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtModeloECF.Location = New System.Drawing.Point(128, 300)
        Me.txtModeloECF.MaxLength = 50
        Me.txtModeloECF.Name = "txtModeloECF"
        Me.txtModeloECF.Size = New System.Drawing.Size(120, 20)
        Me.txtModeloECF.TabIndex = 11
        Me.txtModeloECF.Tag = ""
        Me.txtModeloECF.Text = "MP-4000 TH FI"
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(16, 300)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(136, 20)
        Me.Label47.TabIndex = 359
        Me.Label47.Text = "(Modelo ECF)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMarcaECF
        '
        Me.txtMarcaECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMarcaECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMarcaECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtMarcaECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMarcaECF.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtMarcaECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaECF.ForeColor = System.Drawing.Color.Navy
        Me.txtMarcaECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtMarcaECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtMarcaECF.Location = New System.Drawing.Point(128, 276)
        Me.txtMarcaECF.MaxLength = 50
        Me.txtMarcaECF.Name = "txtMarcaECF"
        Me.txtMarcaECF.Size = New System.Drawing.Size(120, 20)
        Me.txtMarcaECF.TabIndex = 10
        Me.txtMarcaECF.Tag = ""
        Me.txtMarcaECF.Text = "BEMATECH"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 20)
        Me.Label11.TabIndex = 355
        Me.Label11.Text = "(Marca ECF)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 20)
        Me.Label13.TabIndex = 353
        Me.Label13.Text = "(Hora Instalação SB)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataSoftwareBasico
        '
        Me.txtDataSoftwareBasico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataSoftwareBasico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataSoftwareBasico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtDataSoftwareBasico.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataSoftwareBasico.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtDataSoftwareBasico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSoftwareBasico.ForeColor = System.Drawing.Color.Navy
        Me.txtDataSoftwareBasico.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataSemBarra
        Me.txtDataSoftwareBasico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtDataSoftwareBasico.Location = New System.Drawing.Point(168, 228)
        Me.txtDataSoftwareBasico.MaxLength = 10
        Me.txtDataSoftwareBasico.Name = "txtDataSoftwareBasico"
        Me.txtDataSoftwareBasico.Size = New System.Drawing.Size(80, 20)
        Me.txtDataSoftwareBasico.TabIndex = 8
        Me.txtDataSoftwareBasico.Tag = ""
        Me.txtDataSoftwareBasico.Text = "10/10/2009"
        Me.txtDataSoftwareBasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 228)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 20)
        Me.Label15.TabIndex = 351
        Me.Label15.Text = "(Data Instalação SB)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissaoZ
        '
        Me.txtDataEmissaoZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataEmissaoZ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissaoZ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtDataEmissaoZ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissaoZ.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtDataEmissaoZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissaoZ.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissaoZ.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataSemBarra
        Me.txtDataEmissaoZ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtDataEmissaoZ.Location = New System.Drawing.Point(168, 180)
        Me.txtDataEmissaoZ.MaxLength = 10
        Me.txtDataEmissaoZ.Name = "txtDataEmissaoZ"
        Me.txtDataEmissaoZ.Size = New System.Drawing.Size(80, 20)
        Me.txtDataEmissaoZ.TabIndex = 6
        Me.txtDataEmissaoZ.Tag = ""
        Me.txtDataEmissaoZ.Text = "10/10/2009"
        Me.txtDataEmissaoZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 20)
        Me.Label17.TabIndex = 349
        Me.Label17.Text = "(Data Emissão Z)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCRZ
        '
        Me.txtCRZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCRZ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRZ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtCRZ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRZ.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtCRZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRZ.ForeColor = System.Drawing.Color.Navy
        Me.txtCRZ.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCRZ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtCRZ.Location = New System.Drawing.Point(184, 156)
        Me.txtCRZ.MaxLength = 4
        Me.txtCRZ.Name = "txtCRZ"
        Me.txtCRZ.Size = New System.Drawing.Size(64, 20)
        Me.txtCRZ.TabIndex = 5
        Me.txtCRZ.Tag = ""
        Me.txtCRZ.Text = "0000"
        Me.txtCRZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 20)
        Me.Label7.TabIndex = 345
        Me.Label7.Text = "(CRZ)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCRO
        '
        Me.txtCRO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCRO.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRO.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtCRO.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRO.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtCRO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRO.ForeColor = System.Drawing.Color.Navy
        Me.txtCRO.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCRO.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtCRO.Location = New System.Drawing.Point(184, 132)
        Me.txtCRO.MaxLength = 3
        Me.txtCRO.Name = "txtCRO"
        Me.txtCRO.Size = New System.Drawing.Size(64, 20)
        Me.txtCRO.TabIndex = 4
        Me.txtCRO.Tag = ""
        Me.txtCRO.Text = "0000"
        Me.txtCRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 20)
        Me.Label5.TabIndex = 343
        Me.Label5.Text = "(CRO)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCOO
        '
        Me.txtCOO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCOO.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCOO.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtCOO.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCOO.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtCOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOO.ForeColor = System.Drawing.Color.Navy
        Me.txtCOO.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCOO.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtCOO.Location = New System.Drawing.Point(184, 108)
        Me.txtCOO.MaxLength = 6
        Me.txtCOO.Name = "txtCOO"
        Me.txtCOO.Size = New System.Drawing.Size(64, 20)
        Me.txtCOO.TabIndex = 3
        Me.txtCOO.Tag = ""
        Me.txtCOO.Text = "0000"
        Me.txtCOO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 20)
        Me.Label3.TabIndex = 341
        Me.Label3.Text = "(COO)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVendaLiquida
        '
        Me.txtVendaLiquida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVendaLiquida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtVendaLiquida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Habilitado
        Me.txtVendaLiquida.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVendaLiquida.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtVendaLiquida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendaLiquida.ForeColor = System.Drawing.Color.Navy
        Me.txtVendaLiquida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtVendaLiquida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Inteiro
        Me.txtVendaLiquida.Location = New System.Drawing.Point(712, 396)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
