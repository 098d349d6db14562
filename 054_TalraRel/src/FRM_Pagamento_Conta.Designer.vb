Partial Class FRM_Pagamento_Conta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnPagamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHistorico3 As System.Windows.Forms.Label
    Friend WithEvents txtHistorico3 As Controles.TextoNumerico
    Friend WithEvents lblHistorico2 As System.Windows.Forms.Label
    Friend WithEvents txtHistorico2 As Controles.TextoNumerico
    Friend WithEvents lblChequeTransf As System.Windows.Forms.Label
    Friend WithEvents lblContaUsada As System.Windows.Forms.Label
    Friend WithEvents lblEmissaoPagamento2 As System.Windows.Forms.Label
    Friend WithEvents txtDataPagamento As Controles.TextoNumerico
    Friend WithEvents lblHistorico1 As System.Windows.Forms.Label
    Friend WithEvents txtHistorico1 As Controles.TextoNumerico
    Friend WithEvents lblValorPagamento2 As System.Windows.Forms.Label
    Friend WithEvents txtValorPagamento As Controles.TextoNumerico
    Friend WithEvents lblDataPagamento2 As System.Windows.Forms.Label
    Friend WithEvents txtEmissaoPagamento As Controles.TextoNumerico
    Friend WithEvents txtChequeTransf As Controles.TextoNumerico
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigoConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaSaldo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblValorPagamento As System.Windows.Forms.Label
    Friend WithEvents txtPlano2 As Controles.TextoNumerico
    Friend WithEvents lblPlano1 As System.Windows.Forms.Label
    Friend WithEvents txtPlano1 As Controles.TextoNumerico
    Friend WithEvents lblPlano2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Conta))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.ColunaSaldo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblHistorico3 = New System.Windows.Forms.Label()
        Me.txtHistorico3 = New Controles.TextoNumerico()
        Me.lblHistorico2 = New System.Windows.Forms.Label()
        Me.txtHistorico2 = New Controles.TextoNumerico()
        Me.lblChequeTransf = New System.Windows.Forms.Label()
        Me.txtChequeTransf = New Controles.TextoNumerico()
        Me.lblContaUsada = New System.Windows.Forms.Label()
        Me.lblEmissaoPagamento2 = New System.Windows.Forms.Label()
        Me.txtDataPagamento = New Controles.TextoNumerico()
        Me.lblHistorico1 = New System.Windows.Forms.Label()
        Me.txtHistorico1 = New Controles.TextoNumerico()
        Me.lblValorPagamento2 = New System.Windows.Forms.Label()
        Me.txtValorPagamento = New Controles.TextoNumerico()
        Me.lblDataPagamento2 = New System.Windows.Forms.Label()
        Me.txtEmissaoPagamento = New Controles.TextoNumerico()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoConta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeConta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtPlano2 = New Controles.TextoNumerico()
        Me.lblPlano1 = New System.Windows.Forms.Label()
        Me.txtPlano1 = New Controles.TextoNumerico()
        Me.lblPlano2 = New System.Windows.Forms.Label()
        Me.lblValorPagamento = New System.Windows.Forms.Label()
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnPagamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColunaSaldo
        '
        Me.ColunaSaldo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaSaldo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSaldo.AppearanceCell.Options.UseFont = True
        Me.ColunaSaldo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSaldo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSaldo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaldo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSaldo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSaldo.Caption = "Saldo"
        Me.ColunaSaldo.DisplayFormat.FormatString = "###,###,0.00"
        Me.ColunaSaldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSaldo.FieldName = "Saldo"
        Me.ColunaSaldo.Name = "ColunaSaldo"
        Me.ColunaSaldo.OptionsColumn.AllowEdit = False
        Me.ColunaSaldo.OptionsColumn.AllowFocus = False
        Me.ColunaSaldo.OptionsColumn.AllowIncrementalSearch = False
        Me.ColunaSaldo.OptionsColumn.ReadOnly = True
        Me.ColunaSaldo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSaldo.OptionsFilter.AllowFilter = False
        Me.ColunaSaldo.Visible = True
        Me.ColunaSaldo.VisibleIndex = 2
        Me.ColunaSaldo.Width = 87
        '
        'lblHistorico3
        '
        Me.lblHistorico3.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico3.Location = New System.Drawing.Point(16, 472)
        Me.lblHistorico3.Name = "lblHistorico3"
        Me.lblHistorico3.Size = New System.Drawing.Size(80, 12)
        Me.lblHistorico3.TabIndex = 198
        Me.lblHistorico3.Text = "Histórico 3"
        Me.lblHistorico3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico3
        '
        Me.txtHistorico3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtHistorico3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico3.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtHistorico3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico3.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtHistorico3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtHistorico3.Location = New System.Drawing.Point(16, 488)
        Me.txtHistorico3.MaxLength = 100
        Me.txtHistorico3.MostrarMensagem = True
        Me.txtHistorico3.Name = "txtHistorico3"
        Me.txtHistorico3.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico3.TabIndex = 9
        Me.txtHistorico3.Tag = "OBRIGATORIO"
        Me.txtHistorico3.Text = "HISTÓRICO 3"
        '
        'lblHistorico2
        '
        Me.lblHistorico2.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico2.Location = New System.Drawing.Point(16, 432)
        Me.lblHistorico2.Name = "lblHistorico2"
        Me.lblHistorico2.Size = New System.Drawing.Size(80, 12)
        Me.lblHistorico2.TabIndex = 196
        Me.lblHistorico2.Text = "Histórico 2"
        Me.lblHistorico2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico2
        '
        Me.txtHistorico2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtHistorico2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico2.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtHistorico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico2.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtHistorico2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtHistorico2.Location = New System.Drawing.Point(16, 448)
        Me.txtHistorico2.MaxLength = 100
        Me.txtHistorico2.MostrarMensagem = True
        Me.txtHistorico2.Name = "txtHistorico2"
        Me.txtHistorico2.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico2.TabIndex = 8
        Me.txtHistorico2.Tag = "OBRIGATORIO"
        Me.txtHistorico2.Text = "HISTÓRICO 2"
        '
        'lblChequeTransf
        '
        Me.lblChequeTransf.BackColor = System.Drawing.Color.Transparent
        Me.lblChequeTransf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChequeTransf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChequeTransf.Location = New System.Drawing.Point(16, 272)
        Me.lblChequeTransf.Name = "lblChequeTransf"
        Me.lblChequeTransf.Size = New System.Drawing.Size(144, 12)
        Me.lblChequeTransf.TabIndex = 194
        Me.lblChequeTransf.Text = "Nº Cheque / Transferência"
        Me.lblChequeTransf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChequeTransf
        '
        Me.txtChequeTransf.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtChequeTransf.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtChequeTransf.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtChequeTransf.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtChequeTransf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChequeTransf.ForeColor = System.Drawing.Color.Navy
        Me.txtChequeTransf.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtChequeTransf.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtChequeTransf.Location = New System.Drawing.Point(16, 288)
        Me.txtChequeTransf.MaxLength = 50
        Me.txtChequeTransf.MostrarMensagem = True
        Me.txtChequeTransf.Name = "txtChequeTransf"
        Me.txtChequeTransf.Size = New System.Drawing.Size(200, 20)
        Me.txtChequeTransf.TabIndex = 4
        Me.txtChequeTransf.Tag = "OBRIGATORIO"
        Me.txtChequeTransf.Text = "65144/2151"
        '
        'lblContaUsada
        '
        Me.lblContaUsada.BackColor = System.Drawing.Color.Transparent
        Me.lblContaUsada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaUsada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContaUsada.Location = New System.Drawing.Point(16, 84)
        Me.lblContaUsada.Name = "lblContaUsada"
        Me.lblContaUsada.Size = New System.Drawing.Size(72, 12)
        Me.lblContaUsada.TabIndex = 192
        Me.lblContaUsada.Text = "Conta Usada"
        Me.lblContaUsada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmissaoPagamento2
        '
        Me.lblEmissaoPagamento2.BackColor = System.Drawing.Color.Transparent
        Me.lblEmissaoPagamento2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmissaoPagamento2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmissaoPagamento2.Location = New System.Drawing.Point(16, 16)
        Me.lblEmissaoPagamento2.Name = "lblEmissaoPagamento2"
        Me.lblEmissaoPagamento2.Size = New System.Drawing.Size(112, 20)
        Me.lblEmissaoPagamento2.TabIndex = 190
        Me.lblEmissaoPagamento2.Text = "Data Pagamento"
        Me.lblEmissaoPagamento2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataPagamento
        '
        Me.txtDataPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtDataPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtDataPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtDataPagamento.Location = New System.Drawing.Point(120, 16)
        Me.txtDataPagamento.MaxLength = 10
        Me.txtDataPagamento.MostrarMensagem = True
        Me.txtDataPagamento.Name = "txtDataPagamento"
        Me.txtDataPagamento.Size = New System.Drawing.Size(96, 20)
        Me.txtDataPagamento.TabIndex = 0
        Me.txtDataPagamento.Tag = "OBRIGATORIO"
        '
        'lblHistorico1
        '
        Me.lblHistorico1.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico1.Location = New System.Drawing.Point(16, 392)
        Me.lblHistorico1.Name = "lblHistorico1"
        Me.lblHistorico1.Size = New System.Drawing.Size(80, 12)
        Me.lblHistorico1.TabIndex = 188
        Me.lblHistorico1.Text = "Histórico 1"
        Me.lblHistorico1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico1
        '
        Me.txtHistorico1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtHistorico1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico1.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtHistorico1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico1.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtHistorico1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtHistorico1.Location = New System.Drawing.Point(16, 408)
        Me.txtHistorico1.MaxLength = 100
        Me.txtHistorico1.MostrarMensagem = True
        Me.txtHistorico1.Name = "txtHistorico1"
        Me.txtHistorico1.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico1.TabIndex = 7
        Me.txtHistorico1.Tag = "OBRIGATORIO"
        Me.txtHistorico1.Text = "HISTÓRICO 1"
        '
        'lblValorPagamento2
        '
        Me.lblValorPagamento2.BackColor = System.Drawing.Color.Transparent
        Me.lblValorPagamento2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPagamento2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorPagamento2.Location = New System.Drawing.Point(16, 48)
        Me.lblValorPagamento2.Name = "lblValorPagamento2"
        Me.lblValorPagamento2.Size = New System.Drawing.Size(96, 20)
        Me.lblValorPagamento2.TabIndex = 186
        Me.lblValorPagamento2.Text = "Valor Pagamento"
        Me.lblValorPagamento2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorPagamento
        '
        Me.txtValorPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.BackColor = System.Drawing.Color.White
        Me.txtValorPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtValorPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtValorPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtValorPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtValorPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtValorPagamento.Location = New System.Drawing.Point(120, 48)
        Me.txtValorPagamento.MaxLength = 10
        Me.txtValorPagamento.MostrarMensagem = True
        Me.txtValorPagamento.Name = "txtValorPagamento"
        Me.txtValorPagamento.Size = New System.Drawing.Size(96, 20)
        Me.txtValorPagamento.TabIndex = 1
        Me.txtValorPagamento.Tag = "OBRIGATORIO"
        Me.txtValorPagamento.Text = "100,00"
        '
        'lblDataPagamento2
        '
        Me.lblDataPagamento2.BackColor = System.Drawing.Color.Transparent
        Me.lblDataPagamento2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPagamento2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataPagamento2.Location = New System.Drawing.Point(16, 232)
        Me.lblDataPagamento2.Name = "lblDataPagamento2"
        Me.lblDataPagamento2.Size = New System.Drawing.Size(144, 14)
        Me.lblDataPagamento2.TabIndex = 184
        Me.lblDataPagamento2.Text = "Emissão Pagamento"
        Me.lblDataPagamento2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmissaoPagamento
        '
        Me.txtEmissaoPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmissaoPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtEmissaoPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmissaoPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtEmissaoPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmissaoPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtEmissaoPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtEmissaoPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtEmissaoPagamento.Location = New System.Drawing.Point(16, 248)
        Me.txtEmissaoPagamento.MaxLength = 10
        Me.txtEmissaoPagamento.MostrarMensagem = True
        Me.txtEmissaoPagamento.Name = "txtEmissaoPagamento"
        Me.txtEmissaoPagamento.Size = New System.Drawing.Size(96, 20)
        Me.txtEmissaoPagamento.TabIndex = 3
        Me.txtEmissaoPagamento.Tag = "OBRIGATORIO"
        '
        'GridControl2
        '
        GridLevelNode2.RelationName = "Level1"
        Me.GridControl2.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.GridControl2.Location = New System.Drawing.Point(16, 102)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GridControl2.Size = New System.Drawing.Size(320, 120)
        Me.GridControl2.TabIndex = 2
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
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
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
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoConta, Me.ColunaNomeConta, Me.ColunaSaldo})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        StyleFormatCondition1.Column = Me.ColunaSaldo
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Tag = 0
        StyleFormatCondition1.Value1 = 0
        StyleFormatCondition1.Value2 = 0
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "Style3D"
        '
        'ColunaCodigoConta
        '
        Me.ColunaCodigoConta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaCodigoConta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoConta.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigoConta.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigoConta.Caption = "Código"
        Me.ColunaCodigoConta.FieldName = "Código"
        Me.ColunaCodigoConta.Name = "ColunaCodigoConta"
        Me.ColunaCodigoConta.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoConta.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoConta.OptionsColumn.AllowIncrementalSearch = False
        Me.ColunaCodigoConta.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoConta.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoConta.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoConta.Visible = True
        Me.ColunaCodigoConta.VisibleIndex = 0
        Me.ColunaCodigoConta.Width = 76
        '
        'ColunaNomeConta
        '
        Me.ColunaNomeConta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaNomeConta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNomeConta.AppearanceCell.Options.UseFont = True
        Me.ColunaNomeConta.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNomeConta.Caption = "Conta"
        Me.ColunaNomeConta.FieldName = "Conta"
        Me.ColunaNomeConta.Name = "ColunaNomeConta"
        Me.ColunaNomeConta.OptionsColumn.AllowEdit = False
        Me.ColunaNomeConta.OptionsColumn.AllowFocus = False
        Me.ColunaNomeConta.OptionsColumn.AllowIncrementalSearch = False
        Me.ColunaNomeConta.OptionsColumn.ReadOnly = True
        Me.ColunaNomeConta.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeConta.OptionsFilter.AllowFilter = False
        Me.ColunaNomeConta.Visible = True
        Me.ColunaNomeConta.VisibleIndex = 1
        Me.ColunaNomeConta.Width = 153
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtPlano2)
        Me.Panel1.Controls.Add(Me.lblPlano1)
        Me.Panel1.Controls.Add(Me.txtPlano1)
        Me.Panel1.Controls.Add(Me.lblPlano2)
        Me.Panel1.Controls.Add(Me.lblValorPagamento)
        Me.Panel1.Controls.Add(Me.txtHistorico2)
        Me.Panel1.Controls.Add(Me.lblDataPagamento2)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.txtChequeTransf)
        Me.Panel1.Controls.Add(Me.lblChequeTransf)
        Me.Panel1.Controls.Add(Me.lblContaUsada)
        Me.Panel1.Controls.Add(Me.txtDataPagamento)
        Me.Panel1.Controls.Add(Me.txtValorPagamento)
        Me.Panel1.Controls.Add(Me.txtEmissaoPagamento)
        Me.Panel1.Controls.Add(Me.lblHistorico1)
        Me.Panel1.Controls.Add(Me.txtHistorico1)
        Me.Panel1.Controls.Add(Me.lblHistorico3)
        Me.Panel1.Controls.Add(Me.txtHistorico3)
        Me.Panel1.Controls.Add(Me.lblValorPagamento2)
        Me.Panel1.Controls.Add(Me.lblHistorico2)
        Me.Panel1.Controls.Add(Me.lblEmissaoPagamento2)
        Me.Panel1.Location = New System.Drawing.Point(10, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 520)
        Me.Panel1.TabIndex = 0
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtPlano2.Location = New System.Drawing.Point(16, 368)
        Me.txtPlano2.MaxLength = 50
        Me.txtPlano2.MostrarMensagem = True
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(320, 20)
        Me.txtPlano2.TabIndex = 6
        Me.txtPlano2.Tag = "OBRIGATORIO"
        Me.txtPlano2.Text = "PLANO DE CONTAS 2"
        '
        'lblPlano1
        '
        Me.lblPlano1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlano1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlano1.Location = New System.Drawing.Point(16, 312)
        Me.lblPlano1.Name = "lblPlano1"
        Me.lblPlano1.Size = New System.Drawing.Size(112, 12)
        Me.lblPlano1.TabIndex = 202
        Me.lblPlano1.Text = "Plano de Contas 1"
        Me.lblPlano1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlano1
        '
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todas_Rows
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Novo
        Me.txtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Pequena
        Me.txtPlano1.Location = New System.Drawing.Point(16, 328)
        Me.txtPlano1.MaxLength = 50
        Me.txtPlano1.MostrarMensagem = True
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(320, 20)
        Me.txtPlano1.TabIndex = 5
        Me.txtPlano1.Tag = "OBRIGATORIO"
        Me.txtPlano1.Text = "PLANO DE CONTAS 1"
        '
        'lblPlano2
        '
        Me.lblPlano2.BackColor = System.Drawing.Color.Transparent
        Me.lblPlano2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlano2.Location = New System.Drawing.Point(16, 352)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(112, 12)
        Me.lblPlano2.TabIndex = 203
        Me.lblPlano2.Text = "Plano de Contas 2"
        Me.lblPlano2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorPagamento
        '
        Me.lblValorPagamento.BackColor = System.Drawing.Color.Transparent
        Me.lblValorPagamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPagamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorPagamento.Location = New System.Drawing.Point(224, 48)
        Me.lblValorPagamento.Name = "lblValorPagamento"
        Me.lblValorPagamento.Size = New System.Drawing.Size(96, 20)
        Me.lblValorPagamento.TabIndex = 199
        Me.lblValorPagamento.Text = "100,00"
        Me.lblValorPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValorPagamento.Visible = False
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-3, 568)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(383, 22)
        Me.lblRodaPe.TabIndex = 494
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPagamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnPagamento
        '
        Me.btnPagamento.Caption = "&Confirma"
        Me.btnPagamento.Id = 24
        Me.btnPagamento.ImageIndex = 1
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnPagamento})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 25
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(376, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 588)
        Me.barDockControlBottom.Size = New System.Drawing.Size(376, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 551)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(376, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 551)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbPagamento.DisabledImage.png")
        '
        'FRM_Pagamento_Conta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 588)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Conta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamento de Conta"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
