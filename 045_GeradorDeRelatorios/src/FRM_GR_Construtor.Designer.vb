Partial Class FRM_GR_Construtor
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_GR_Construtor))
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.grSQL = New System.Windows.Forms.GroupBox
        Me.txtSQL = New Controles.TextoNumerico
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.txtBuscaRapida2 = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida3 = New Stimulsoft.Controls.StiComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtAjuda = New Controles.TextoNumerico
        Me.lblAjuda = New System.Windows.Forms.Label
        Me.cbGrupo = New Stimulsoft.Controls.StiComboBox
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.txtSubTitulo = New Controles.TextoNumerico
        Me.lblSubTitulo = New System.Windows.Forms.Label
        Me.lblCodigoSQL = New System.Windows.Forms.Label
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.txtTitulo = New Controles.TextoNumerico
        Me.lblTitulo = New System.Windows.Forms.Label
        Me.cbExibicao = New Stimulsoft.Controls.StiComboBox
        Me.lblExibicao = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoSQL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTituloSQL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSubTituloSQL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.txtColunasAgrupamento = New Controles.TextoNumerico
        Me.txtSomar = New Controles.TextoNumerico
        Me.txtMinimo = New Controles.TextoNumerico
        Me.txtMaximo = New Controles.TextoNumerico
        Me.txtMedia = New Controles.TextoNumerico
        Me.txtContar = New Controles.TextoNumerico
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.StiOutlookBar = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDataGrid.SuspendLayout()
        Me.grSQL.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBar.SuspendLayout()
        Me.OutlookPanelAdicionais.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.grSQL)
        Me.panelDataGrid.Controls.Add(Me.GroupBox2)
        Me.panelDataGrid.Controls.Add(Me.GroupBox1)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(8, 40)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(976, 504)
        Me.panelDataGrid.TabIndex = 75
        '
        'grSQL
        '
        Me.grSQL.Controls.Add(Me.txtSQL)
        Me.grSQL.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grSQL.Location = New System.Drawing.Point(8, 152)
        Me.grSQL.Name = "grSQL"
        Me.grSQL.Size = New System.Drawing.Size(758, 136)
        Me.grSQL.TabIndex = 3
        Me.grSQL.TabStop = False
        Me.grSQL.Text = "Monte a Consulta SQL"
        '
        'txtSQL
        '
        Me.txtSQL.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSQL.BackColor = System.Drawing.Color.White
        Me.txtSQL.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSQL.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSQL.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQL.ForeColor = System.Drawing.Color.Navy
        Me.txtSQL.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSQL.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Maiuscula
        Me.txtSQL.Location = New System.Drawing.Point(16, 16)
        Me.txtSQL.MaxLength = 0
        Me.txtSQL.MostrarMensagem = True
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.Size = New System.Drawing.Size(728, 112)
        Me.txtSQL.TabIndex = 4
        Me.txtSQL.Tag = "OBRIGATORIO"
        Me.txtSQL.Text = "SELECT [(#CAMPO#)] FROM [TABELA] WHERE [(#CONDIÇÃO#)]"
        Me.ToolTipController1.SetToolTip(Me.txtSQL, resources.GetString("txtSQL.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtSQL, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida2)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(758, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(419, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.ToolTipController1.SetToolTip(Me.btRestaurar, "Mostra todos os registros.")
        Me.ToolTipController1.SetToolTipIconType(Me.btRestaurar, DevExpress.Utils.ToolTipIconType.Hand)
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código", "Titulo", "Modo de Exibição", "Sub-Titulo", "Grupo do Relatório"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(216, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(136, 22)
        Me.cBoxPesquisa.TabIndex = 1
        Me.ToolTipController1.SetToolTip(Me.cBoxPesquisa, "Selecione o tipo de pesquisa")
        Me.ToolTipController1.SetToolTipIconType(Me.cBoxPesquisa, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Codigo
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida.TabIndex = 0
        Me.ToolTipController1.SetToolTip(Me.txtBuscaRapida, "Preenche o valor a ser pesquisado")
        Me.ToolTipController1.SetToolTipIconType(Me.txtBuscaRapida, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(363, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.ToolTipController1.SetToolTip(Me.btFiltrar, "Filtra a grid pelo valor e de acordo com o tipo de seleção escolhida.")
        Me.ToolTipController1.SetToolTipIconType(Me.btFiltrar, DevExpress.Utils.ToolTipIconType.Hand)
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'txtBuscaRapida2
        '
        Me.txtBuscaRapida2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtBuscaRapida2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida2.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida2.Items.AddRange(New Object() {"Relatório", "Gráfico", "Arquivo texto"})
        Me.txtBuscaRapida2.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida2.Name = "txtBuscaRapida2"
        Me.txtBuscaRapida2.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida2.TabIndex = 228
        Me.ToolTipController1.SetToolTip(Me.txtBuscaRapida2, "Preenche o valor a ser pesquisado.")
        Me.ToolTipController1.SetToolTipIconType(Me.txtBuscaRapida2, DevExpress.Utils.ToolTipIconType.Hand)
        Me.txtBuscaRapida2.Visible = False
        '
        'txtBuscaRapida3
        '
        Me.txtBuscaRapida3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtBuscaRapida3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida3.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida3.Items.AddRange(New Object() {"Clientes", "Comissões", "Compras", "Contas a Pagar", "Contas a Receber", "Corporation", "Estoque", "Faturamento", "Financeiros", "Fiscal", "Franquias", "Funcionarios", "Históricos", "Manutenção", "Vendas"})
        Me.txtBuscaRapida3.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida3.Name = "txtBuscaRapida3"
        Me.txtBuscaRapida3.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida3.TabIndex = 229
        Me.ToolTipController1.SetToolTip(Me.txtBuscaRapida3, "Preenche o valor a ser pesquisado.")
        Me.ToolTipController1.SetToolTipIconType(Me.txtBuscaRapida3, DevExpress.Utils.ToolTipIconType.Hand)
        Me.txtBuscaRapida3.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtAjuda)
        Me.GroupBox1.Controls.Add(Me.lblAjuda)
        Me.GroupBox1.Controls.Add(Me.cbGrupo)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.txtSubTitulo)
        Me.GroupBox1.Controls.Add(Me.lblSubTitulo)
        Me.GroupBox1.Controls.Add(Me.lblCodigoSQL)
        Me.GroupBox1.Controls.Add(Me.lblCodigo)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.txtTitulo)
        Me.GroupBox1.Controls.Add(Me.lblTitulo)
        Me.GroupBox1.Controls.Add(Me.cbExibicao)
        Me.GroupBox1.Controls.Add(Me.lblExibicao)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'txtAjuda
        '
        Me.txtAjuda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAjuda.BackColor = System.Drawing.Color.White
        Me.txtAjuda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtAjuda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAjuda.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAjuda.ForeColor = System.Drawing.Color.Navy
        Me.txtAjuda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtAjuda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAjuda.Location = New System.Drawing.Point(384, 104)
        Me.txtAjuda.MaxLength = 0
        Me.txtAjuda.MostrarMensagem = True
        Me.txtAjuda.Multiline = True
        Me.txtAjuda.Name = "txtAjuda"
        Me.txtAjuda.Size = New System.Drawing.Size(360, 20)
        Me.txtAjuda.TabIndex = 7
        Me.txtAjuda.Tag = ""
        Me.txtAjuda.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtAjuda, "Digite aqui uma breve descrição do relatório. Este texto aparecerá como um texto e" & _
                "xplicativo na tela de seleção de relatórios.")
        Me.ToolTipController1.SetToolTipIconType(Me.txtAjuda, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'lblAjuda
        '
        Me.lblAjuda.AutoSize = True
        Me.lblAjuda.BackColor = System.Drawing.Color.Transparent
        Me.lblAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAjuda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAjuda.Location = New System.Drawing.Point(384, 88)
        Me.lblAjuda.Name = "lblAjuda"
        Me.lblAjuda.Size = New System.Drawing.Size(116, 14)
        Me.lblAjuda.TabIndex = 234
        Me.lblAjuda.Text = "Descrição do Relatório"
        Me.lblAjuda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbGrupo
        '
        Me.cbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupo.ForeColor = System.Drawing.Color.Navy
        Me.cbGrupo.Items.AddRange(New Object() {"Clientes", "Comissões", "Compras", "Contas a Pagar", "Contas a Receber", "Corporation", "Estoque", "Faturamento", "Financeiros", "Fiscal", "Franquias", "Funcionarios", "Históricos", "Manutenção", "Vendas"})
        Me.cbGrupo.Location = New System.Drawing.Point(184, 104)
        Me.cbGrupo.Name = "cbGrupo"
        Me.cbGrupo.Size = New System.Drawing.Size(176, 21)
        Me.cbGrupo.TabIndex = 6
        Me.ToolTipController1.SetToolTip(Me.cbGrupo, "Selecione em qual grupo de relatórios você deseja visualizar. Os relatórios aparec" & _
                "erão separados por grupos.")
        Me.ToolTipController1.SetToolTipIconType(Me.cbGrupo, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(184, 88)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(152, 12)
        Me.lblGrupo.TabIndex = 232
        Me.lblGrupo.Text = "Grupo do Relatório"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubTitulo
        '
        Me.txtSubTitulo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubTitulo.BackColor = System.Drawing.Color.White
        Me.txtSubTitulo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSubTitulo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubTitulo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtSubTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubTitulo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubTitulo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSubTitulo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSubTitulo.Location = New System.Drawing.Point(384, 62)
        Me.txtSubTitulo.MaxLength = 100
        Me.txtSubTitulo.MostrarMensagem = True
        Me.txtSubTitulo.Name = "txtSubTitulo"
        Me.txtSubTitulo.Size = New System.Drawing.Size(360, 20)
        Me.txtSubTitulo.TabIndex = 2
        Me.txtSubTitulo.Tag = ""
        Me.txtSubTitulo.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtSubTitulo, resources.GetString("txtSubTitulo.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtSubTitulo, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'lblSubTitulo
        '
        Me.lblSubTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTitulo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubTitulo.Location = New System.Drawing.Point(384, 46)
        Me.lblSubTitulo.Name = "lblSubTitulo"
        Me.lblSubTitulo.Size = New System.Drawing.Size(64, 12)
        Me.lblSubTitulo.TabIndex = 229
        Me.lblSubTitulo.Text = "Sub-Titulo"
        Me.lblSubTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoSQL
        '
        Me.lblCodigoSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoSQL.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigoSQL.Location = New System.Drawing.Point(56, 24)
        Me.lblCodigoSQL.Name = "lblCodigoSQL"
        Me.lblCodigoSQL.Size = New System.Drawing.Size(56, 12)
        Me.lblCodigoSQL.TabIndex = 221
        Me.lblCodigoSQL.Text = "123"
        Me.lblCodigoSQL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigo
        '
        Me.lblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(48, 12)
        Me.lblCodigo.TabIndex = 220
        Me.lblCodigo.Text = "Código:"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(352, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(112, 12)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "FULANO DE TAL"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(304, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitulo
        '
        Me.txtTitulo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTitulo.BackColor = System.Drawing.Color.White
        Me.txtTitulo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtTitulo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTitulo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.ForeColor = System.Drawing.Color.Navy
        Me.txtTitulo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTitulo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTitulo.Location = New System.Drawing.Point(16, 62)
        Me.txtTitulo.MaxLength = 100
        Me.txtTitulo.MostrarMensagem = True
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(344, 20)
        Me.txtTitulo.TabIndex = 1
        Me.txtTitulo.Tag = "OBRIGATORIO"
        Me.txtTitulo.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtTitulo, "Digite o nome do relatório, este será o nome que aparecerá na lista para seleção." & _
                "")
        Me.ToolTipController1.SetToolTipIconType(Me.txtTitulo, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(16, 46)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 12)
        Me.lblTitulo.TabIndex = 156
        Me.lblTitulo.Text = "Titulo"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbExibicao
        '
        Me.cbExibicao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbExibicao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbExibicao.ForeColor = System.Drawing.Color.Navy
        Me.cbExibicao.Items.AddRange(New Object() {"Relatório", "-- ", "Arquivo texto", "Excel", "Html"})
        Me.cbExibicao.Location = New System.Drawing.Point(16, 104)
        Me.cbExibicao.Name = "cbExibicao"
        Me.cbExibicao.Size = New System.Drawing.Size(152, 21)
        Me.cbExibicao.TabIndex = 5
        Me.ToolTipController1.SetToolTip(Me.cbExibicao, "Selecione o modo como será apresentado o relatório. Se você selecionar ""Arquivo T" & _
                "ext"", ""Excel"" ou ""Html"". O sistema irá automatica exportar o arquivo no formato d" & _
                "esejado.")
        Me.ToolTipController1.SetToolTipIconType(Me.cbExibicao, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'lblExibicao
        '
        Me.lblExibicao.BackColor = System.Drawing.Color.Transparent
        Me.lblExibicao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExibicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExibicao.Location = New System.Drawing.Point(16, 88)
        Me.lblExibicao.Name = "lblExibicao"
        Me.lblExibicao.Size = New System.Drawing.Size(152, 12)
        Me.lblExibicao.TabIndex = 225
        Me.lblExibicao.Text = "Modo de Exibição"
        Me.lblExibicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(208, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 223
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(120, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 222
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(8, 344)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(758, 152)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ToolTipController = Me.ToolTipController1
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
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoSQL, Me.ColunaTituloSQL, Me.ColunaSubTituloSQL})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoSQL, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoSQL
        '
        Me.ColunaCodigoSQL.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoSQL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoSQL.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoSQL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoSQL.Caption = "Código"
        Me.ColunaCodigoSQL.FieldName = "CodigoSQL"
        Me.ColunaCodigoSQL.Name = "ColunaCodigoSQL"
        Me.ColunaCodigoSQL.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoSQL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigoSQL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoSQL.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoSQL.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoSQL.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoSQL.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCodigoSQL.Visible = True
        Me.ColunaCodigoSQL.VisibleIndex = 0
        Me.ColunaCodigoSQL.Width = 172
        '
        'ColunaTituloSQL
        '
        Me.ColunaTituloSQL.Caption = "Titulo"
        Me.ColunaTituloSQL.FieldName = "TituloSQL"
        Me.ColunaTituloSQL.Name = "ColunaTituloSQL"
        Me.ColunaTituloSQL.OptionsColumn.AllowEdit = False
        Me.ColunaTituloSQL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTituloSQL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTituloSQL.OptionsColumn.ReadOnly = True
        Me.ColunaTituloSQL.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTituloSQL.OptionsFilter.AllowFilter = False
        Me.ColunaTituloSQL.Visible = True
        Me.ColunaTituloSQL.VisibleIndex = 1
        Me.ColunaTituloSQL.Width = 406
        '
        'ColunaSubTituloSQL
        '
        Me.ColunaSubTituloSQL.Caption = "Sub-Titulo"
        Me.ColunaSubTituloSQL.FieldName = "SubTituloSQL"
        Me.ColunaSubTituloSQL.Name = "ColunaSubTituloSQL"
        Me.ColunaSubTituloSQL.OptionsColumn.AllowEdit = False
        Me.ColunaSubTituloSQL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSubTituloSQL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSubTituloSQL.OptionsColumn.ReadOnly = True
        Me.ColunaSubTituloSQL.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSubTituloSQL.OptionsFilter.AllowFilter = False
        Me.ColunaSubTituloSQL.Visible = True
        Me.ColunaSubTituloSQL.VisibleIndex = 2
        Me.ColunaSubTituloSQL.Width = 401
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.ReshowDelay = 100000
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.ShowBeak = True
        '
        'txtColunasAgrupamento
        '
        Me.txtColunasAgrupamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtColunasAgrupamento.BackColor = System.Drawing.Color.White
        Me.txtColunasAgrupamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtColunasAgrupamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtColunasAgrupamento.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtColunasAgrupamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColunasAgrupamento.ForeColor = System.Drawing.Color.Navy
        Me.txtColunasAgrupamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtColunasAgrupamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtColunasAgrupamento.Location = New System.Drawing.Point(8, 24)
        Me.txtColunasAgrupamento.MaxLength = 0
        Me.txtColunasAgrupamento.MostrarMensagem = True
        Me.txtColunasAgrupamento.Multiline = True
        Me.txtColunasAgrupamento.Name = "txtColunasAgrupamento"
        Me.txtColunasAgrupamento.Size = New System.Drawing.Size(168, 112)
        Me.txtColunasAgrupamento.TabIndex = 231
        Me.txtColunasAgrupamento.Tag = ""
        Me.txtColunasAgrupamento.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtColunasAgrupamento, resources.GetString("txtColunasAgrupamento.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtColunasAgrupamento, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtSomar
        '
        Me.txtSomar.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSomar.BackColor = System.Drawing.Color.White
        Me.txtSomar.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSomar.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSomar.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtSomar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomar.ForeColor = System.Drawing.Color.Navy
        Me.txtSomar.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSomar.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSomar.Location = New System.Drawing.Point(8, 40)
        Me.txtSomar.MaxLength = 0
        Me.txtSomar.MostrarMensagem = True
        Me.txtSomar.Multiline = True
        Me.txtSomar.Name = "txtSomar"
        Me.txtSomar.Size = New System.Drawing.Size(168, 32)
        Me.txtSomar.TabIndex = 232
        Me.txtSomar.Tag = ""
        Me.txtSomar.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtSomar, "Digite aqui o nome dos campos que será totalizados individualmente. Utilize (;) pa" & _
                "ra separar os campos e não utilize colchetes [] e nem espaço em branco entre os " & _
                "campos. Ex: ""Campo1;Campo2;Campo3""")
        Me.ToolTipController1.SetToolTipIconType(Me.txtSomar, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtMinimo
        '
        Me.txtMinimo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMinimo.BackColor = System.Drawing.Color.White
        Me.txtMinimo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtMinimo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMinimo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtMinimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinimo.ForeColor = System.Drawing.Color.Navy
        Me.txtMinimo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtMinimo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMinimo.Location = New System.Drawing.Point(8, 264)
        Me.txtMinimo.MaxLength = 0
        Me.txtMinimo.MostrarMensagem = True
        Me.txtMinimo.Multiline = True
        Me.txtMinimo.Name = "txtMinimo"
        Me.txtMinimo.Size = New System.Drawing.Size(168, 32)
        Me.txtMinimo.TabIndex = 244
        Me.txtMinimo.Tag = ""
        Me.txtMinimo.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtMinimo, resources.GetString("txtMinimo.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtMinimo, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtMaximo
        '
        Me.txtMaximo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMaximo.BackColor = System.Drawing.Color.White
        Me.txtMaximo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtMaximo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMaximo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtMaximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaximo.ForeColor = System.Drawing.Color.Navy
        Me.txtMaximo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtMaximo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMaximo.Location = New System.Drawing.Point(8, 208)
        Me.txtMaximo.MaxLength = 0
        Me.txtMaximo.MostrarMensagem = True
        Me.txtMaximo.Multiline = True
        Me.txtMaximo.Name = "txtMaximo"
        Me.txtMaximo.Size = New System.Drawing.Size(168, 32)
        Me.txtMaximo.TabIndex = 243
        Me.txtMaximo.Tag = ""
        Me.txtMaximo.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtMaximo, resources.GetString("txtMaximo.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtMaximo, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtMedia
        '
        Me.txtMedia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMedia.BackColor = System.Drawing.Color.White
        Me.txtMedia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtMedia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMedia.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtMedia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedia.ForeColor = System.Drawing.Color.Navy
        Me.txtMedia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtMedia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMedia.Location = New System.Drawing.Point(8, 152)
        Me.txtMedia.MaxLength = 0
        Me.txtMedia.MostrarMensagem = True
        Me.txtMedia.Multiline = True
        Me.txtMedia.Name = "txtMedia"
        Me.txtMedia.Size = New System.Drawing.Size(168, 32)
        Me.txtMedia.TabIndex = 242
        Me.txtMedia.Tag = ""
        Me.txtMedia.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtMedia, resources.GetString("txtMedia.ToolTip"))
        Me.ToolTipController1.SetToolTipIconType(Me.txtMedia, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'txtContar
        '
        Me.txtContar.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContar.BackColor = System.Drawing.Color.White
        Me.txtContar.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtContar.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContar.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtContar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContar.ForeColor = System.Drawing.Color.Navy
        Me.txtContar.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtContar.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContar.Location = New System.Drawing.Point(8, 96)
        Me.txtContar.MaxLength = 0
        Me.txtContar.MostrarMensagem = True
        Me.txtContar.Multiline = True
        Me.txtContar.Name = "txtContar"
        Me.txtContar.Size = New System.Drawing.Size(168, 32)
        Me.txtContar.TabIndex = 241
        Me.txtContar.Tag = ""
        Me.txtContar.Text = "EMPRESA EXEMPLO"
        Me.ToolTipController1.SetToolTip(Me.txtContar, "Digite aqui o nome dos campos que será contado individualmente. Utilize (;) para " & _
                "separar os campos e não utilize colchetes [] e nem espaço em branco entre os cam" & _
                "pos. Ex: ""Campo1;Campo2;Campo3""")
        Me.ToolTipController1.SetToolTipIconType(Me.txtContar, DevExpress.Utils.ToolTipIconType.Hand)
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'StiOutlookBar
        '
        Me.StiOutlookBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBar.AutoScroll = True
        Me.StiOutlookBar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBar.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBar.Location = New System.Drawing.Point(780, 40)
        Me.StiOutlookBar.Name = "StiOutlookBar"
        Me.StiOutlookBar.Size = New System.Drawing.Size(204, 504)
        Me.StiOutlookBar.TabIndex = 81
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookPanelAdicionais.Collapsed = True
        Me.OutlookPanelAdicionais.Controls.Add(Me.GroupBox5)
        Me.OutlookPanelAdicionais.Controls.Add(Me.GroupBox4)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 490)
        Me.OutlookPanelAdicionais.TabIndex = 0
        Me.OutlookPanelAdicionais.Text = "Opções"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtMinimo)
        Me.GroupBox5.Controls.Add(Me.txtMaximo)
        Me.GroupBox5.Controls.Add(Me.txtMedia)
        Me.GroupBox5.Controls.Add(Me.txtContar)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.txtSomar)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 176)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 304)
        Me.GroupBox5.TabIndex = 234
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Totalizações"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 236
        Me.Label5.Text = "Mínimo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 12)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "Máximo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 234
        Me.Label3.Text = "Média"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 12)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Contar"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 12)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Somar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtColunasAgrupamento)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 147)
        Me.GroupBox4.TabIndex = 233
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Colunas para agrupamento"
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnAnterior
        '
        Me.btnAnterior.Caption = "&Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 2
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnProximo
        '
        Me.btnProximo.Caption = "&Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 3
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 30
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(994, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(994, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(994, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 548)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(994, 22)
        Me.lblRodaPe.TabIndex = 450
        Me.lblRodaPe.Text = " F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foc" & _
            "o Busca   "
        '
        'FRM_GR_Construtor
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.StiOutlookBar)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_GR_Construtor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Construtor de relatórios"
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDataGrid.ResumeLayout(False)
        Me.grSQL.ResumeLayout(False)
        Me.grSQL.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBar.ResumeLayout(False)
        Me.OutlookPanelAdicionais.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
