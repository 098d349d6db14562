Imports ClassesMisterChefNet
Imports Controles
Imports System.Drawing.Printing
Partial Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é requerido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Composicoes))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReceita = New Controles.TextoNumerico()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCodigoComposto = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUnidadeComposto = New Controles.TextoNumerico()
        Me.txtGrupoComposto = New Controles.TextoNumerico()
        Me.txtSubgrupoComposto = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeComposto = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCustoComposto = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.lblUnCompra = New System.Windows.Forms.Label()
        Me.txtQuantidadeProduto = New Controles.TextoNumerico()
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.txtUnidadeCompra = New Controles.TextoNumerico()
        Me.txtGrupo = New Controles.TextoNumerico()
        Me.txtSubgrupoItem = New Controles.TextoNumerico()
        Me.lblSubgrupo = New System.Windows.Forms.Label()
        Me.lblNomeProduto = New System.Windows.Forms.Label()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.txtCustoProduto = New Controles.TextoNumerico()
        Me.lblPrecoCompra = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkExibirVenda = New DevExpress.XtraEditors.CheckEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPrecoCompra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQtde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaExibirVenda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesCusto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCopiar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCopiarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiarProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.chkExibirVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox2)
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(776, 526)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnGravar)
        Me.GroupBox2.Controls.Add(Me.txtReceita)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 399)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(759, 120)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Modo de Preparo"
        '
        'btnGravar
        '
        Me.btnGravar.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGravar.Appearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnGravar.Appearance.Options.UseBackColor = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.Location = New System.Drawing.Point(664, 24)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(80, 22)
        Me.btnGravar.TabIndex = 2
        Me.btnGravar.Text = "Gravar"
        '
        'txtReceita
        '
        Me.txtReceita.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtReceita.BackColor = System.Drawing.Color.White
        Me.txtReceita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtReceita.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtReceita.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtReceita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceita.ForeColor = System.Drawing.Color.Navy
        Me.txtReceita.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtReceita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtReceita.Location = New System.Drawing.Point(16, 24)
        Me.txtReceita.MaxLength = 10000
        Me.txtReceita.MostrarMensagem = True
        Me.txtReceita.Multiline = True
        Me.txtReceita.Name = "txtReceita"
        Me.txtReceita.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReceita.Size = New System.Drawing.Size(632, 80)
        Me.txtReceita.TabIndex = 0
        Me.txtReceita.Tag = "OBRIGATORIO"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtCodigoComposto)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUnidadeComposto)
        Me.GroupBox1.Controls.Add(Me.txtGrupoComposto)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupoComposto)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNomeComposto)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtCustoComposto)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Produto Composto"
        '
        'txtCodigoComposto
        '
        Me.txtCodigoComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoComposto.BackColor = System.Drawing.Color.White
        Me.txtCodigoComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtCodigoComposto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtCodigoComposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigoComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoComposto.Location = New System.Drawing.Point(16, 32)
        Me.txtCodigoComposto.MaxLength = 14
        Me.txtCodigoComposto.MostrarMensagem = True
        Me.txtCodigoComposto.Name = "txtCodigoComposto"
        Me.txtCodigoComposto.Size = New System.Drawing.Size(64, 20)
        Me.txtCodigoComposto.TabIndex = 0
        Me.txtCodigoComposto.Text = "1564"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(515, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 207
        Me.Label3.Text = "Grupo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeComposto
        '
        Me.txtUnidadeComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeComposto.BackColor = System.Drawing.Color.White
        Me.txtUnidadeComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtUnidadeComposto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtUnidadeComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidadeComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeComposto.Location = New System.Drawing.Point(376, 32)
        Me.txtUnidadeComposto.MaxLength = 4
        Me.txtUnidadeComposto.MostrarMensagem = True
        Me.txtUnidadeComposto.Name = "txtUnidadeComposto"
        Me.txtUnidadeComposto.ReadOnly = True
        Me.txtUnidadeComposto.Size = New System.Drawing.Size(40, 21)
        Me.txtUnidadeComposto.TabIndex = 2
        Me.txtUnidadeComposto.TabStop = False
        Me.txtUnidadeComposto.Text = "CX"
        '
        'txtGrupoComposto
        '
        Me.txtGrupoComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtGrupoComposto.BackColor = System.Drawing.Color.White
        Me.txtGrupoComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtGrupoComposto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtGrupoComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtGrupoComposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupoComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupoComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtGrupoComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrupoComposto.Location = New System.Drawing.Point(515, 32)
        Me.txtGrupoComposto.MaxLength = 100
        Me.txtGrupoComposto.MostrarMensagem = True
        Me.txtGrupoComposto.Name = "txtGrupoComposto"
        Me.txtGrupoComposto.ReadOnly = True
        Me.txtGrupoComposto.Size = New System.Drawing.Size(103, 20)
        Me.txtGrupoComposto.TabIndex = 4
        Me.txtGrupoComposto.TabStop = False
        Me.txtGrupoComposto.Tag = "OBRIGATORIO"
        '
        'txtSubgrupoComposto
        '
        Me.txtSubgrupoComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSubgrupoComposto.BackColor = System.Drawing.Color.White
        Me.txtSubgrupoComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtSubgrupoComposto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSubgrupoComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtSubgrupoComposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupoComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtSubgrupoComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgrupoComposto.Location = New System.Drawing.Point(630, 32)
        Me.txtSubgrupoComposto.MaxLength = 100
        Me.txtSubgrupoComposto.MostrarMensagem = True
        Me.txtSubgrupoComposto.Name = "txtSubgrupoComposto"
        Me.txtSubgrupoComposto.ReadOnly = True
        Me.txtSubgrupoComposto.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgrupoComposto.TabIndex = 5
        Me.txtSubgrupoComposto.TabStop = False
        Me.txtSubgrupoComposto.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(632, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 206
        Me.Label4.Text = "Subgrupo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Nome Produto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeComposto
        '
        Me.txtNomeComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeComposto.BackColor = System.Drawing.Color.White
        Me.txtNomeComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtNomeComposto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtNomeComposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeComposto.Location = New System.Drawing.Point(96, 32)
        Me.txtNomeComposto.MaxLength = 100
        Me.txtNomeComposto.MostrarMensagem = True
        Me.txtNomeComposto.Name = "txtNomeComposto"
        Me.txtNomeComposto.ReadOnly = True
        Me.txtNomeComposto.Size = New System.Drawing.Size(264, 20)
        Me.txtNomeComposto.TabIndex = 1
        Me.txtNomeComposto.TabStop = False
        Me.txtNomeComposto.Tag = "OBRIGATORIO"
        Me.txtNomeComposto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Código"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCustoComposto
        '
        Me.txtCustoComposto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCustoComposto.BackColor = System.Drawing.Color.White
        Me.txtCustoComposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtCustoComposto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCustoComposto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtCustoComposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoComposto.ForeColor = System.Drawing.Color.Navy
        Me.txtCustoComposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Duas_Casas_Decimais
        Me.txtCustoComposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCustoComposto.Location = New System.Drawing.Point(432, 32)
        Me.txtCustoComposto.MaxLength = 10
        Me.txtCustoComposto.MostrarMensagem = True
        Me.txtCustoComposto.Name = "txtCustoComposto"
        Me.txtCustoComposto.ReadOnly = True
        Me.txtCustoComposto.Size = New System.Drawing.Size(64, 20)
        Me.txtCustoComposto.TabIndex = 3
        Me.txtCustoComposto.TabStop = False
        Me.txtCustoComposto.Text = "1.125,00"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(432, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 203
        Me.Label7.Text = "Custo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(376, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "Un."
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblUnCompra)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtQuantidadeProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtCodigoProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblGrupo)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtUnidadeCompra)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtGrupo)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtSubgrupoItem)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblSubgrupo)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblNomeProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtNomeProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblCodigoProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtCustoProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblPrecoCompra)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label1)
        Me.GBoxContaSelecionada.Controls.Add(Me.chkExibirVenda)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 80)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(760, 64)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = " Composição"
        '
        'lblUnCompra
        '
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnCompra.Location = New System.Drawing.Point(376, 16)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(24, 16)
        Me.lblUnCompra.TabIndex = 208
        Me.lblUnCompra.Text = "Un."
        '
        'txtQuantidadeProduto
        '
        Me.txtQuantidadeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtQuantidadeProduto.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtQuantidadeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtQuantidadeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Duas_Casas_Decimais
        Me.txtQuantidadeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeProduto.Location = New System.Drawing.Point(296, 32)
        Me.txtQuantidadeProduto.MaxLength = 10
        Me.txtQuantidadeProduto.MostrarMensagem = True
        Me.txtQuantidadeProduto.Name = "txtQuantidadeProduto"
        Me.txtQuantidadeProduto.Size = New System.Drawing.Size(64, 20)
        Me.txtQuantidadeProduto.TabIndex = 3
        Me.txtQuantidadeProduto.Text = "0,250"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 32)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(64, 20)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "1564"
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(515, 16)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 13)
        Me.lblGrupo.TabIndex = 207
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(376, 32)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.MostrarMensagem = True
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(40, 21)
        Me.txtUnidadeCompra.TabIndex = 4
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrupo.Location = New System.Drawing.Point(515, 32)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.MostrarMensagem = True
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(103, 20)
        Me.txtGrupo.TabIndex = 6
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        '
        'txtSubgrupoItem
        '
        Me.txtSubgrupoItem.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSubgrupoItem.BackColor = System.Drawing.Color.White
        Me.txtSubgrupoItem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtSubgrupoItem.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSubgrupoItem.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtSubgrupoItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupoItem.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoItem.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtSubgrupoItem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgrupoItem.Location = New System.Drawing.Point(631, 32)
        Me.txtSubgrupoItem.MaxLength = 100
        Me.txtSubgrupoItem.MostrarMensagem = True
        Me.txtSubgrupoItem.Name = "txtSubgrupoItem"
        Me.txtSubgrupoItem.ReadOnly = True
        Me.txtSubgrupoItem.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgrupoItem.TabIndex = 7
        Me.txtSubgrupoItem.TabStop = False
        Me.txtSubgrupoItem.Tag = "OBRIGATORIO"
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(632, 16)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(64, 13)
        Me.lblSubgrupo.TabIndex = 206
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(96, 16)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(104, 13)
        Me.lblNomeProduto.TabIndex = 205
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeProduto.Location = New System.Drawing.Point(96, 32)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(144, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 16)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 13)
        Me.lblCodigoProduto.TabIndex = 204
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCustoProduto
        '
        Me.txtCustoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCustoProduto.BackColor = System.Drawing.Color.White
        Me.txtCustoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Simples_AmareloClaro
        Me.txtCustoProduto.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCustoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.ResaltaTexto
        Me.txtCustoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCustoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Duas_Casas_Decimais
        Me.txtCustoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCustoProduto.Location = New System.Drawing.Point(432, 32)
        Me.txtCustoProduto.MaxLength = 10
        Me.txtCustoProduto.MostrarMensagem = True
        Me.txtCustoProduto.Name = "txtCustoProduto"
        Me.txtCustoProduto.ReadOnly = True
        Me.txtCustoProduto.Size = New System.Drawing.Size(64, 20)
        Me.txtCustoProduto.TabIndex = 5
        Me.txtCustoProduto.TabStop = False
        Me.txtCustoProduto.Text = "1.125,00"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(432, 16)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(50, 13)
        Me.lblPrecoCompra.TabIndex = 203
        Me.lblPrecoCompra.Text = "Custo"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(296, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 210
        Me.Label1.Text = "Quantidade"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExibirVenda
        '
        Me.chkExibirVenda.Location = New System.Drawing.Point(245, 33)
        Me.chkExibirVenda.Name = "chkExibirVenda"
        Me.chkExibirVenda.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibirVenda.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkExibirVenda.Properties.Appearance.Options.UseFont = True
        Me.chkExibirVenda.Properties.Appearance.Options.UseForeColor = True
        Me.chkExibirVenda.Properties.Caption = "Exibir"
        Me.chkExibirVenda.Size = New System.Drawing.Size(56, 19)
        Me.chkExibirVenda.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 155)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(760, 231)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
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
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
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
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColPrecoCompra, Me.ColValor, Me.ColUnidade, Me.ColQtde, Me.ColunaExibirVenda})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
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
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColGrupo.AppearanceHeader.Options.UseFont = True
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColSubgrupo.AppearanceHeader.Options.UseFont = True
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 95
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColProduto.AppearanceHeader.Options.UseFont = True
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Nome Produto", "Total Itens: {0:n0}")})
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 228
        '
        'ColPrecoCompra
        '
        Me.ColPrecoCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoCompra.AppearanceCell.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPrecoCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColPrecoCompra.AppearanceHeader.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.Caption = "Custo Un."
        Me.ColPrecoCompra.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPrecoCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoCompra.FieldName = "Preço"
        Me.ColPrecoCompra.Name = "ColPrecoCompra"
        Me.ColPrecoCompra.OptionsColumn.AllowEdit = False
        Me.ColPrecoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPrecoCompra.OptionsColumn.ReadOnly = True
        Me.ColPrecoCompra.Visible = True
        Me.ColPrecoCompra.VisibleIndex = 4
        Me.ColPrecoCompra.Width = 103
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColValor.AppearanceHeader.Options.UseFont = True
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Custo"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Custo", "{0:n2}")})
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 5
        Me.ColValor.Width = 92
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUnidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColUnidade.AppearanceHeader.Options.UseFont = True
        Me.ColUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColUnidade.Caption = "Un."
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 3
        Me.ColUnidade.Width = 65
        '
        'ColQtde
        '
        Me.ColQtde.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtde.AppearanceCell.Options.UseFont = True
        Me.ColQtde.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtde.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtde.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColQtde.AppearanceHeader.Options.UseFont = True
        Me.ColQtde.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtde.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQtde.Caption = "Quantidade"
        Me.ColQtde.DisplayFormat.FormatString = "{0:n4}"
        Me.ColQtde.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtde.FieldName = "Quantidade"
        Me.ColQtde.Name = "ColQtde"
        Me.ColQtde.OptionsColumn.AllowEdit = False
        Me.ColQtde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtde.OptionsColumn.ReadOnly = True
        Me.ColQtde.Visible = True
        Me.ColQtde.VisibleIndex = 2
        Me.ColQtde.Width = 93
        '
        'ColunaExibirVenda
        '
        Me.ColunaExibirVenda.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaExibirVenda.AppearanceCell.Options.UseFont = True
        Me.ColunaExibirVenda.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaExibirVenda.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaExibirVenda.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColunaExibirVenda.AppearanceHeader.Options.UseFont = True
        Me.ColunaExibirVenda.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaExibirVenda.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaExibirVenda.Caption = "Exibir"
        Me.ColunaExibirVenda.FieldName = "Exibir Venda"
        Me.ColunaExibirVenda.Name = "ColunaExibirVenda"
        Me.ColunaExibirVenda.OptionsColumn.AllowEdit = False
        Me.ColunaExibirVenda.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaExibirVenda.OptionsColumn.ReadOnly = True
        Me.ColunaExibirVenda.ToolTip = "Exibir na venda de especiais."
        Me.ColunaExibirVenda.Visible = True
        Me.ColunaExibirVenda.VisibleIndex = 6
        Me.ColunaExibirVenda.Width = 82
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCopiarProduto, Me.btnMenuCopiarLoja, Me.btnMenuOperacoesCusto, Me.btnMenuOperacoesCopiar, Me.btnMenuOperacoesCopiarLoja, Me.btnMenuOperacoesExcluir, Me.btnMenuOperacoesCancelar, Me.BarButtonItem1})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 49
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 35
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCusto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCopiar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCopiarLoja), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOperacoesCusto
        '
        Me.btnMenuOperacoesCusto.Caption = "Carregar Custo"
        Me.btnMenuOperacoesCusto.Id = 40
        Me.btnMenuOperacoesCusto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuOperacoesCusto.Name = "btnMenuOperacoesCusto"
        '
        'btnMenuOperacoesCopiar
        '
        Me.btnMenuOperacoesCopiar.Caption = "Copiar Ficha para Outro Produto"
        Me.btnMenuOperacoesCopiar.Id = 41
        Me.btnMenuOperacoesCopiar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuOperacoesCopiar.Name = "btnMenuOperacoesCopiar"
        '
        'btnMenuOperacoesCopiarLoja
        '
        Me.btnMenuOperacoesCopiarLoja.Caption = "Copiar Ficha para Outra Loja"
        Me.btnMenuOperacoesCopiarLoja.Id = 42
        Me.btnMenuOperacoesCopiarLoja.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuOperacoesCopiarLoja.Name = "btnMenuOperacoesCopiarLoja"
        '
        'btnMenuOperacoesExcluir
        '
        Me.btnMenuOperacoesExcluir.Caption = "Excluir"
        Me.btnMenuOperacoesExcluir.Id = 43
        Me.btnMenuOperacoesExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuOperacoesExcluir.Name = "btnMenuOperacoesExcluir"
        '
        'btnMenuOperacoesCancelar
        '
        Me.btnMenuOperacoesCancelar.Caption = "Cancelar"
        Me.btnMenuOperacoesCancelar.Id = 44
        Me.btnMenuOperacoesCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuOperacoesCancelar.Name = "btnMenuOperacoesCancelar"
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 591)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 554)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 554)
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
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "&Imprime Creditos"
        Me.btnMenuImprime.Id = 33
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Id = 46
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'btnMenuCopiarProduto
        '
        Me.btnMenuCopiarProduto.Id = 47
        Me.btnMenuCopiarProduto.Name = "btnMenuCopiarProduto"
        '
        'btnMenuCopiarLoja
        '
        Me.btnMenuCopiarLoja.Id = 48
        Me.btnMenuCopiarLoja.Name = "btnMenuCopiarLoja"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Carregar Custo"
        Me.BarButtonItem1.Id = 45
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 574)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 17)
        Me.lblBarraRodape.TabIndex = 499
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 591)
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
        Me.Name = "FRM_Composicoes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Composição de Produtos :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        CType(Me.chkExibirVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
