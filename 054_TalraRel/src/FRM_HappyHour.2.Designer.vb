Partial Class FRM_HappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_HappyHour))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckbSomenteUmProduto = New System.Windows.Forms.CheckBox()
        Me.txtCodProdutoPai = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUnidadeProdutoPai = New Controles.TextoNumerico()
        Me.txtGrupoProdutoPai = New Controles.TextoNumerico()
        Me.txtSubgrupoProdutoPai = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeProdutoPai = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCustoProdutoPai = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPrecoComDesconto = New Controles.TextoNumerico()
        Me.txtPrecoVenda = New Controles.TextoNumerico()
        Me.ckbPercentual = New System.Windows.Forms.CheckBox()
        Me.txtPrecoDesconto = New Controles.TextoNumerico()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ckbLancarProximoPedido = New System.Windows.Forms.CheckBox()
        Me.txtHoraFim = New Controles.TextoNumerico()
        Me.txtDataFim = New Controles.TextoNumerico()
        Me.txtHoraInicio = New Controles.TextoNumerico()
        Me.txtDataInicio = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ckbSabado = New System.Windows.Forms.CheckBox()
        Me.ckbSexta = New System.Windows.Forms.CheckBox()
        Me.ckbQuinta = New System.Windows.Forms.CheckBox()
        Me.ckbQuarta = New System.Windows.Forms.CheckBox()
        Me.ckbTerca = New System.Windows.Forms.CheckBox()
        Me.ckbSegunda = New System.Windows.Forms.CheckBox()
        Me.ckbDomingo = New System.Windows.Forms.CheckBox()
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.lblNomeProduto = New System.Windows.Forms.Label()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.gcProdutosHappyHour = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDataTermino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoraInicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoraTermino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSeg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQua = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQui = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSab = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coLDom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuInserirFicha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravarDadosFicha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuEliminaFicha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCopiarProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.gcProdutosHappyHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelControl2
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Controls.Add(Me.gcProdutosHappyHour)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 39)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(778, 530)
        Me.PanelControl2.TabIndex = 0
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ckbSomenteUmProduto)
        Me.GroupBox1.Controls.Add(Me.txtCodProdutoPai)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUnidadeProdutoPai)
        Me.GroupBox1.Controls.Add(Me.txtGrupoProdutoPai)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupoProdutoPai)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNomeProdutoPai)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtCustoProdutoPai)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(762, 91)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Produto"
        'ckbSomenteUmProduto
        Me.ckbSomenteUmProduto.AutoSize = True
        Me.ckbSomenteUmProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ckbSomenteUmProduto.Location = New System.Drawing.Point(16, 68)
        Me.ckbSomenteUmProduto.Name = "ckbSomenteUmProduto"
        Me.ckbSomenteUmProduto.Size = New System.Drawing.Size(186, 17)
        Me.ckbSomenteUmProduto.TabIndex = 6
        Me.ckbSomenteUmProduto.Text = "Somente um Produto Happy Hour"
        Me.ckbSomenteUmProduto.UseVisualStyleBackColor = True
        'txtCodProdutoPai
        Me.txtCodProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtCodProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtCodProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtCodProdutoPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtCodProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.N0
        Me.txtCodProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodProdutoPai.Location = New System.Drawing.Point(16, 38)
        Me.txtCodProdutoPai.MaxLength = 14
        Me.txtCodProdutoPai.MostrarMensagem = True
        Me.txtCodProdutoPai.Name = "txtCodProdutoPai"
        Me.txtCodProdutoPai.Size = New System.Drawing.Size(64, 20)
        Me.txtCodProdutoPai.TabIndex = 0
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(515, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 207
        Me.Label3.Text = "Grupo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtUnidadeProdutoPai
        Me.txtUnidadeProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtUnidadeProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtUnidadeProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtUnidadeProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtUnidadeProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeProdutoPai.Location = New System.Drawing.Point(376, 38)
        Me.txtUnidadeProdutoPai.MaxLength = 4
        Me.txtUnidadeProdutoPai.MostrarMensagem = True
        Me.txtUnidadeProdutoPai.Name = "txtUnidadeProdutoPai"
        Me.txtUnidadeProdutoPai.ReadOnly = True
        Me.txtUnidadeProdutoPai.Size = New System.Drawing.Size(40, 21)
        Me.txtUnidadeProdutoPai.TabIndex = 2
        Me.txtUnidadeProdutoPai.TabStop = False
        'txtGrupoProdutoPai
        Me.txtGrupoProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupoProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtGrupoProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtGrupoProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupoProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtGrupoProdutoPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupoProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupoProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtGrupoProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrupoProdutoPai.Location = New System.Drawing.Point(515, 38)
        Me.txtGrupoProdutoPai.MaxLength = 100
        Me.txtGrupoProdutoPai.MostrarMensagem = True
        Me.txtGrupoProdutoPai.Name = "txtGrupoProdutoPai"
        Me.txtGrupoProdutoPai.ReadOnly = True
        Me.txtGrupoProdutoPai.Size = New System.Drawing.Size(109, 20)
        Me.txtGrupoProdutoPai.TabIndex = 4
        Me.txtGrupoProdutoPai.TabStop = False
        Me.txtGrupoProdutoPai.Tag = "OBRIGATORIO"
        'txtSubgrupoProdutoPai
        Me.txtSubgrupoProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupoProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtSubgrupoProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtSubgrupoProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupoProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtSubgrupoProdutoPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupoProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtSubgrupoProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgrupoProdutoPai.Location = New System.Drawing.Point(640, 38)
        Me.txtSubgrupoProdutoPai.MaxLength = 100
        Me.txtSubgrupoProdutoPai.MostrarMensagem = True
        Me.txtSubgrupoProdutoPai.Name = "txtSubgrupoProdutoPai"
        Me.txtSubgrupoProdutoPai.ReadOnly = True
        Me.txtSubgrupoProdutoPai.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgrupoProdutoPai.TabIndex = 5
        Me.txtSubgrupoProdutoPai.TabStop = False
        Me.txtSubgrupoProdutoPai.Tag = "OBRIGATORIO"
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(640, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 206
        Me.Label4.Text = "Subgrupo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Nome Produto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtNomeProdutoPai
        Me.txtNomeProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtNomeProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtNomeProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtNomeProdutoPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeProdutoPai.Location = New System.Drawing.Point(96, 38)
        Me.txtNomeProdutoPai.MaxLength = 100
        Me.txtNomeProdutoPai.MostrarMensagem = True
        Me.txtNomeProdutoPai.Name = "txtNomeProdutoPai"
        Me.txtNomeProdutoPai.ReadOnly = True
        Me.txtNomeProdutoPai.Size = New System.Drawing.Size(264, 20)
        Me.txtNomeProdutoPai.TabIndex = 1
        Me.txtNomeProdutoPai.TabStop = False
        Me.txtNomeProdutoPai.Tag = "OBRIGATORIO"
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Código"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtCustoProdutoPai
        Me.txtCustoProdutoPai.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCustoProdutoPai.BackColor = System.Drawing.Color.White
        Me.txtCustoProdutoPai.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtCustoProdutoPai.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCustoProdutoPai.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtCustoProdutoPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoProdutoPai.ForeColor = System.Drawing.Color.Navy
        Me.txtCustoProdutoPai.Formatacao = Controles.TextoNumerico.TipoFormatacao.M2
        Me.txtCustoProdutoPai.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCustoProdutoPai.Location = New System.Drawing.Point(432, 38)
        Me.txtCustoProdutoPai.MaxLength = 10
        Me.txtCustoProdutoPai.MostrarMensagem = True
        Me.txtCustoProdutoPai.Name = "txtCustoProdutoPai"
        Me.txtCustoProdutoPai.ReadOnly = True
        Me.txtCustoProdutoPai.Size = New System.Drawing.Size(64, 20)
        Me.txtCustoProdutoPai.TabIndex = 3
        Me.txtCustoProdutoPai.TabStop = False
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(432, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 203
        Me.Label7.Text = "Preço"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(376, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 17)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "Un."
        'GBoxContaSelecionada
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label13)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label12)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtPrecoComDesconto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtPrecoVenda)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbPercentual)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtPrecoDesconto)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label11)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbLancarProximoPedido)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtHoraFim)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtDataFim)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtHoraInicio)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtDataInicio)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label9)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label10)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label2)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label1)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbSabado)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbSexta)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbQuinta)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbQuarta)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbTerca)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbSegunda)
        Me.GBoxContaSelecionada.Controls.Add(Me.ckbDomingo)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtCodigoProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblNomeProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtNomeProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblCodigoProduto)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 105)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(762, 170)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = "Produto Happy Hour"
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(559, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 13)
        Me.Label13.TabIndex = 226
        Me.Label13.Text = "Preço com Desconto"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(581, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 225
        Me.Label12.Text = "Preço de Venda"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtPrecoComDesconto
        Me.txtPrecoComDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoComDesconto.BackColor = System.Drawing.Color.White
        Me.txtPrecoComDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtPrecoComDesconto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoComDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtPrecoComDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoComDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoComDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.M2
        Me.txtPrecoComDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPrecoComDesconto.Location = New System.Drawing.Point(671, 127)
        Me.txtPrecoComDesconto.MaxLength = 14
        Me.txtPrecoComDesconto.MostrarMensagem = True
        Me.txtPrecoComDesconto.Name = "txtPrecoComDesconto"
        Me.txtPrecoComDesconto.ReadOnly = True
        Me.txtPrecoComDesconto.Size = New System.Drawing.Size(73, 20)
        Me.txtPrecoComDesconto.TabIndex = 224
        'txtPrecoVenda
        Me.txtPrecoVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoVenda.BackColor = System.Drawing.Color.White
        Me.txtPrecoVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtPrecoVenda.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtPrecoVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.M2
        Me.txtPrecoVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPrecoVenda.Location = New System.Drawing.Point(671, 101)
        Me.txtPrecoVenda.MaxLength = 14
        Me.txtPrecoVenda.MostrarMensagem = True
        Me.txtPrecoVenda.Name = "txtPrecoVenda"
        Me.txtPrecoVenda.ReadOnly = True
        Me.txtPrecoVenda.Size = New System.Drawing.Size(73, 20)
        Me.txtPrecoVenda.TabIndex = 223
        'ckbPercentual
        Me.ckbPercentual.AutoSize = True
        Me.ckbPercentual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbPercentual.Location = New System.Drawing.Point(500, 102)
        Me.ckbPercentual.Name = "ckbPercentual"
        Me.ckbPercentual.Size = New System.Drawing.Size(51, 17)
        Me.ckbPercentual.TabIndex = 14
        Me.ckbPercentual.Text = "[ % ]"
        Me.ckbPercentual.UseVisualStyleBackColor = True
        'txtPrecoDesconto
        Me.txtPrecoDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoDesconto.BackColor = System.Drawing.Color.White
        Me.txtPrecoDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtPrecoDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtPrecoDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.M2
        Me.txtPrecoDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPrecoDesconto.Location = New System.Drawing.Point(421, 100)
        Me.txtPrecoDesconto.MaxLength = 5
        Me.txtPrecoDesconto.MostrarMensagem = True
        Me.txtPrecoDesconto.Name = "txtPrecoDesconto"
        Me.txtPrecoDesconto.Size = New System.Drawing.Size(73, 20)
        Me.txtPrecoDesconto.TabIndex = 13
        'Label11
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(365, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "Desconto"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ckbLancarProximoPedido
        Me.ckbLancarProximoPedido.AutoSize = True
        Me.ckbLancarProximoPedido.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ckbLancarProximoPedido.Location = New System.Drawing.Point(16, 139)
        Me.ckbLancarProximoPedido.Name = "ckbLancarProximoPedido"
        Me.ckbLancarProximoPedido.Size = New System.Drawing.Size(149, 17)
        Me.ckbLancarProximoPedido.TabIndex = 15
        Me.ckbLancarProximoPedido.Text = "Lançar no Próximo Pedido"
        Me.ckbLancarProximoPedido.UseVisualStyleBackColor = True
        'txtHoraFim
        Me.txtHoraFim.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHoraFim.BackColor = System.Drawing.Color.White
        Me.txtHoraFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtHoraFim.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHoraFim.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtHoraFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraFim.ForeColor = System.Drawing.Color.Navy
        Me.txtHoraFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Hora
        Me.txtHoraFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtHoraFim.Location = New System.Drawing.Point(213, 104)
        Me.txtHoraFim.MaxLength = 5
        Me.txtHoraFim.MostrarMensagem = True
        Me.txtHoraFim.Name = "txtHoraFim"
        Me.txtHoraFim.Size = New System.Drawing.Size(76, 20)
        Me.txtHoraFim.TabIndex = 5
        'txtDataFim
        Me.txtDataFim.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataFim.BackColor = System.Drawing.Color.White
        Me.txtDataFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtDataFim.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataFim.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataCr
        Me.txtDataFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataFim.Location = New System.Drawing.Point(213, 78)
        Me.txtDataFim.MaxLength = 14
        Me.txtDataFim.MostrarMensagem = True
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Size = New System.Drawing.Size(76, 20)
        Me.txtDataFim.TabIndex = 3
        'txtHoraInicio
        Me.txtHoraInicio.AcceptsTab = True
        Me.txtHoraInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHoraInicio.BackColor = System.Drawing.Color.White
        Me.txtHoraInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtHoraInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHoraInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtHoraInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtHoraInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Hora
        Me.txtHoraInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtHoraInicio.Location = New System.Drawing.Point(74, 104)
        Me.txtHoraInicio.MaxLength = 5
        Me.txtHoraInicio.MostrarMensagem = True
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Size = New System.Drawing.Size(76, 20)
        Me.txtHoraInicio.TabIndex = 4
        'txtDataInicio
        Me.txtDataInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataInicio.BackColor = System.Drawing.Color.White
        Me.txtDataInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtDataInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataCr
        Me.txtDataInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataInicio.Location = New System.Drawing.Point(74, 78)
        Me.txtDataInicio.MaxLength = 14
        Me.txtDataInicio.MostrarMensagem = True
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Size = New System.Drawing.Size(76, 20)
        Me.txtDataInicio.TabIndex = 2
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(157, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 216
        Me.Label9.Text = "Hora Fim"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 215
        Me.Label10.Text = "Hora Início"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(157, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "Data Fim"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 213
        Me.Label1.Text = "Data Início"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ckbSabado
        Me.ckbSabado.AutoSize = True
        Me.ckbSabado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbSabado.Location = New System.Drawing.Point(574, 64)
        Me.ckbSabado.Name = "ckbSabado"
        Me.ckbSabado.Size = New System.Drawing.Size(62, 17)
        Me.ckbSabado.TabIndex = 12
        Me.ckbSabado.Text = "Sábado"
        Me.ckbSabado.UseVisualStyleBackColor = True
        'ckbSexta
        Me.ckbSexta.AutoSize = True
        Me.ckbSexta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbSexta.Location = New System.Drawing.Point(469, 64)
        Me.ckbSexta.Name = "ckbSexta"
        Me.ckbSexta.Size = New System.Drawing.Size(82, 17)
        Me.ckbSexta.TabIndex = 11
        Me.ckbSexta.Text = "Sexta-Feira"
        Me.ckbSexta.UseVisualStyleBackColor = True
        'ckbQuinta
        Me.ckbQuinta.AutoSize = True
        Me.ckbQuinta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbQuinta.Location = New System.Drawing.Point(379, 64)
        Me.ckbQuinta.Name = "ckbQuinta"
        Me.ckbQuinta.Size = New System.Drawing.Size(86, 17)
        Me.ckbQuinta.TabIndex = 10
        Me.ckbQuinta.Text = "Quinta-Feira"
        Me.ckbQuinta.UseVisualStyleBackColor = True
        'ckbQuarta
        Me.ckbQuarta.AutoSize = True
        Me.ckbQuarta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbQuarta.Location = New System.Drawing.Point(661, 41)
        Me.ckbQuarta.Name = "ckbQuarta"
        Me.ckbQuarta.Size = New System.Drawing.Size(88, 17)
        Me.ckbQuarta.TabIndex = 9
        Me.ckbQuarta.Text = "Quarta-Feira"
        Me.ckbQuarta.UseVisualStyleBackColor = True
        'ckbTerca
        Me.ckbTerca.AutoSize = True
        Me.ckbTerca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbTerca.Location = New System.Drawing.Point(574, 41)
        Me.ckbTerca.Name = "ckbTerca"
        Me.ckbTerca.Size = New System.Drawing.Size(81, 17)
        Me.ckbTerca.TabIndex = 8
        Me.ckbTerca.Text = "Terça-Feira"
        Me.ckbTerca.UseVisualStyleBackColor = True
        'ckbSegunda
        Me.ckbSegunda.AutoSize = True
        Me.ckbSegunda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbSegunda.Location = New System.Drawing.Point(469, 41)
        Me.ckbSegunda.Name = "ckbSegunda"
        Me.ckbSegunda.Size = New System.Drawing.Size(96, 17)
        Me.ckbSegunda.TabIndex = 7
        Me.ckbSegunda.Text = "Segunda-Feira"
        Me.ckbSegunda.UseVisualStyleBackColor = True
        'ckbDomingo
        Me.ckbDomingo.AutoSize = True
        Me.ckbDomingo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbDomingo.Location = New System.Drawing.Point(379, 41)
        Me.ckbDomingo.Name = "ckbDomingo"
        Me.ckbDomingo.Size = New System.Drawing.Size(67, 17)
        Me.ckbDomingo.TabIndex = 6
        Me.ckbDomingo.Text = "Domingo"
        Me.ckbDomingo.UseVisualStyleBackColor = True
        'txtCodigoProduto
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.N0
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 38)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(64, 20)
        Me.txtCodigoProduto.TabIndex = 0
        'lblNomeProduto
        Me.lblNomeProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(96, 22)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(104, 13)
        Me.lblNomeProduto.TabIndex = 205
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtNomeProduto
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul_Marinho
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Cinza
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeProduto.Location = New System.Drawing.Point(96, 38)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(264, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        'lblCodigoProduto
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 22)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 13)
        Me.lblCodigoProduto.TabIndex = 204
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'gcProdutosHappyHour
        Me.gcProdutosHappyHour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcProdutosHappyHour.Location = New System.Drawing.Point(8, 281)
        Me.gcProdutosHappyHour.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcProdutosHappyHour.MainView = Me.GridView1
        Me.gcProdutosHappyHour.Name = "gcProdutosHappyHour"
        Me.gcProdutosHappyHour.Size = New System.Drawing.Size(762, 238)
        Me.gcProdutosHappyHour.TabIndex = 2
        Me.gcProdutosHappyHour.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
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
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.GridView1.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView1.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView1.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColNomeProduto, Me.colDataInicio, Me.colDataTermino, Me.colHoraInicio, Me.colHoraTermino, Me.colSeg, Me.colTer, Me.colQua, Me.colQui, Me.colSex, Me.colSab, Me.coLDom})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.gcProdutosHappyHour
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintHorzLines = False
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNomeProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        'ColGrupo
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 181
        'ColSubgrupo
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 138
        'ColCodigo
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "CodProdutoHappyHour"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 66
        'ColNomeProduto
        Me.ColNomeProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColNomeProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNomeProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeProduto.Caption = "Produto"
        Me.ColNomeProduto.FieldName = "NomeProduto"
        Me.ColNomeProduto.Name = "ColNomeProduto"
        Me.ColNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColNomeProduto.OptionsColumn.AllowFocus = False
        Me.ColNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColNomeProduto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Nome Produto", "Total Itens: {0:n0}")})
        Me.ColNomeProduto.Visible = True
        Me.ColNomeProduto.VisibleIndex = 1
        Me.ColNomeProduto.Width = 185
        'colDataInicio
        Me.colDataInicio.Caption = "Dt Início"
        Me.colDataInicio.FieldName = "DataInicio"
        Me.colDataInicio.Name = "colDataInicio"
        Me.colDataInicio.OptionsColumn.AllowEdit = False
        Me.colDataInicio.Visible = True
        Me.colDataInicio.VisibleIndex = 2
        'colDataTermino
        Me.colDataTermino.Caption = "Dt Fim"
        Me.colDataTermino.FieldName = "DataTermino"
        Me.colDataTermino.Name = "colDataTermino"
        Me.colDataTermino.OptionsColumn.AllowEdit = False
        Me.colDataTermino.Visible = True
        Me.colDataTermino.VisibleIndex = 3
        'colHoraInicio
        Me.colHoraInicio.Caption = "Hr Início"
        Me.colHoraInicio.FieldName = "HoraInicio"
        Me.colHoraInicio.Name = "colHoraInicio"
        Me.colHoraInicio.OptionsColumn.AllowEdit = False
        Me.colHoraInicio.Visible = True
        Me.colHoraInicio.VisibleIndex = 4
        Me.colHoraInicio.Width = 53
        'colHoraTermino
        Me.colHoraTermino.Caption = "Hr Fim"
        Me.colHoraTermino.FieldName = "HoraTermino"
        Me.colHoraTermino.Name = "colHoraTermino"
        Me.colHoraTermino.OptionsColumn.AllowEdit = False
        Me.colHoraTermino.Visible = True
        Me.colHoraTermino.VisibleIndex = 5
        Me.colHoraTermino.Width = 53
        'colSeg
        Me.colSeg.Caption = "Seg"
        Me.colSeg.FieldName = "SegundaFeira"
        Me.colSeg.Name = "colSeg"
        Me.colSeg.OptionsColumn.AllowEdit = False
        Me.colSeg.Visible = True
        Me.colSeg.VisibleIndex = 6
        Me.colSeg.Width = 34
        'colTer
        Me.colTer.Caption = "Ter"
        Me.colTer.FieldName = "TercaFeira"
        Me.colTer.Name = "colTer"
        Me.colTer.OptionsColumn.AllowEdit = False
        Me.colTer.Visible = True
        Me.colTer.VisibleIndex = 7
        Me.colTer.Width = 34
        'colQua
        Me.colQua.Caption = "Qua"
        Me.colQua.FieldName = "QuartaFeira"
        Me.colQua.Name = "colQua"
        Me.colQua.OptionsColumn.AllowEdit = False
        Me.colQua.Visible = True
        Me.colQua.VisibleIndex = 8
        Me.colQua.Width = 34
        'colQui
        Me.colQui.Caption = "Qui"
        Me.colQui.FieldName = "QuintaFeira"
        Me.colQui.Name = "colQui"
        Me.colQui.OptionsColumn.AllowEdit = False
        Me.colQui.Visible = True
        Me.colQui.VisibleIndex = 9
        Me.colQui.Width = 34
        'colSex
        Me.colSex.Caption = "Sex"
        Me.colSex.FieldName = "SextaFeira"
        Me.colSex.Name = "colSex"
        Me.colSex.OptionsColumn.AllowEdit = False
        Me.colSex.Visible = True
        Me.colSex.VisibleIndex = 10
        Me.colSex.Width = 34
        'colSab
        Me.colSab.Caption = "Sab"
        Me.colSab.FieldName = "Sabado"
        Me.colSab.Name = "colSab"
        Me.colSab.OptionsColumn.AllowEdit = False
        Me.colSab.Visible = True
        Me.colSab.VisibleIndex = 11
        Me.colSab.Width = 34
        'coLDom
        Me.coLDom.Caption = "Dom"
        Me.coLDom.FieldName = "Domingo"
        Me.coLDom.Name = "coLDom"
        Me.coLDom.OptionsColumn.AllowEdit = False
        Me.coLDom.Visible = True
        Me.coLDom.VisibleIndex = 12
        Me.coLDom.Width = 34
        'bmrMenu
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCopiar, Me.btnMenuCopiarProduto, Me.btnMenuCopiarLoja, Me.btnMenuEliminaFicha, Me.btnMenuOperacoesCancelar, Me.btnMenuInserirFicha, Me.btnMenuGravarDadosFicha})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 46
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        'barMenu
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        'btnMenuOperacoes
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 35
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuInserirFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravarDadosFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEliminaFicha)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'btnMenuInserirFicha
        Me.btnMenuInserirFicha.Caption = "Inserir Ficha"
        Me.btnMenuInserirFicha.Id = 41
        Me.btnMenuInserirFicha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuInserirFicha.Name = "btnMenuInserirFicha"
        'btnMenuOperacoesCancelar
        Me.btnMenuOperacoesCancelar.Caption = "Cancelar Operação"
        Me.btnMenuOperacoesCancelar.Id = 40
        Me.btnMenuOperacoesCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuOperacoesCancelar.Name = "btnMenuOperacoesCancelar"
        'btnMenuGravarDadosFicha
        Me.btnMenuGravarDadosFicha.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravarDadosFicha.Id = 42
        Me.btnMenuGravarDadosFicha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravarDadosFicha.Name = "btnMenuGravarDadosFicha"
        'btnMenuEliminaFicha
        Me.btnMenuEliminaFicha.Caption = "Elimina Ficha"
        Me.btnMenuEliminaFicha.Id = 39
        Me.btnMenuEliminaFicha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuEliminaFicha.Name = "btnMenuEliminaFicha"
        'btnFim
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'BarDockControl1
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        'BarDockControl2
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 595)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        'BarDockControl3
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 558)
        'BarDockControl4
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 558)
        'imlMenu
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
        'btnMenuImprime
        Me.btnMenuImprime.Caption = "&Imprime Creditos"
        Me.btnMenuImprime.Id = 33
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        'btnMenuImprimeProdutos
        Me.btnMenuImprimeProdutos.Id = 43
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        'btnMenuCopiar
        Me.btnMenuCopiar.Caption = "Copiar"
        Me.btnMenuCopiar.Id = 36
        Me.btnMenuCopiar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiarProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiarLoja)})
        Me.btnMenuCopiar.Name = "btnMenuCopiar"
        'btnMenuCopiarProduto
        Me.btnMenuCopiarProduto.Id = 44
        Me.btnMenuCopiarProduto.Name = "btnMenuCopiarProduto"
        'btnMenuCopiarLoja
        Me.btnMenuCopiarLoja.Id = 45
        Me.btnMenuCopiarLoja.Name = "btnMenuCopiarLoja"
        'RepositoryItemImageEdit1
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        'RepositoryItemTextEdit3
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        'dlfMenu
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        'lblBarraRodape
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 576)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 502
        Me.lblBarraRodape.Text = "F2 - Pesquisa (Produto)   |   F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar" & _
            "   |   F6 - Excluir   "
        'FRM_HappyHour
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 595)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_HappyHour"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Happy Hour"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        CType(Me.gcProdutosHappyHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
