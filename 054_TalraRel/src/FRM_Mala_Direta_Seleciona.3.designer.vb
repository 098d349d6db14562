Partial Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Mala_Direta_Seleciona))
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNomeTimeFutebol = New Controles.TextoNumerico
        Me.lblTimeFutebol = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkEspecial = New Stimulsoft.Controls.StiCheckBox
        Me.txtDataCadastroInicio = New DevExpress.XtraEditors.DateEdit
        Me.txtDataCadastroFim = New DevExpress.XtraEditors.DateEdit
        Me.chkDataCadastro = New Stimulsoft.Controls.StiCheckBox
        Me.txtDataAtividade = New DevExpress.XtraEditors.DateEdit
        Me.chkSemAtividade = New Stimulsoft.Controls.StiCheckBox
        Me.txtMesAniversario = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDiaAniversario = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCodigoClienteFinal = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.RdAmbos = New Stimulsoft.Controls.StiRadioButton
        Me.RdMulher = New Stimulsoft.Controls.StiRadioButton
        Me.RdHomem = New Stimulsoft.Controls.StiRadioButton
        Me.txtIdadeFim = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.txtCodigoClienteInicial = New Controles.TextoNumerico
        Me.txtObservacao = New Controles.TextoNumerico
        Me.lblObservacao = New System.Windows.Forms.Label
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.lblCodigoCliente = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtCEP = New Controles.TextoNumerico
        Me.lblDDD = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtIdadeInicio = New Controles.TextoNumerico
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.lblDataNascimento = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.txtCidade = New Controles.TextoNumerico
        Me.txtTipoCliente = New Controles.TextoNumerico
        Me.lblTipoCliente = New System.Windows.Forms.Label
        Me.lblCidade = New System.Windows.Forms.Label
        Me.txtLojaOrigem = New Controles.TextoNumerico
        Me.lblLojaOrigem = New System.Windows.Forms.Label
        Me.chkFidelidade = New Stimulsoft.Controls.StiCheckBox
        Me.chkComAtividade = New Stimulsoft.Controls.StiCheckBox
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BarraPrograssao = New DevExpress.XtraEditors.ProgressBarControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIdade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColHomem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEnd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNumero = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colComplemento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMalaDireta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataNascimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColVisita = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomeTimeFutebol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuSelecionar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSelecionarTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLimpa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcarTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesmarcarTodos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprimirListagem = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimirEtiquetas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEnviarEmail = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExporta = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaTxt = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataCadastroInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataCadastroInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataCadastroFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataCadastroFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataAtividade.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelFoto.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraPrograssao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 43)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(766, 285)
        Me.panelDadosProduto.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNomeTimeFutebol)
        Me.GroupBox1.Controls.Add(Me.lblTimeFutebol)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chkEspecial)
        Me.GroupBox1.Controls.Add(Me.txtDataCadastroInicio)
        Me.GroupBox1.Controls.Add(Me.txtDataCadastroFim)
        Me.GroupBox1.Controls.Add(Me.chkDataCadastro)
        Me.GroupBox1.Controls.Add(Me.txtDataAtividade)
        Me.GroupBox1.Controls.Add(Me.chkSemAtividade)
        Me.GroupBox1.Controls.Add(Me.txtMesAniversario)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDiaAniversario)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCodigoClienteFinal)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.RdAmbos)
        Me.GroupBox1.Controls.Add(Me.RdMulher)
        Me.GroupBox1.Controls.Add(Me.RdHomem)
        Me.GroupBox1.Controls.Add(Me.txtIdadeFim)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.txtCodigoClienteInicial)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.lblCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeCliente)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtIdadeInicio)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.txtTipoCliente)
        Me.GroupBox1.Controls.Add(Me.lblTipoCliente)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtLojaOrigem)
        Me.GroupBox1.Controls.Add(Me.lblLojaOrigem)
        Me.GroupBox1.Controls.Add(Me.chkFidelidade)
        Me.GroupBox1.Controls.Add(Me.chkComAtividade)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(750, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Buscar Por"
        '
        'txtNomeTimeFutebol
        '
        Me.txtNomeTimeFutebol.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeTimeFutebol.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNomeTimeFutebol.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTimeFutebol.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeTimeFutebol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTimeFutebol.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTimeFutebol.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtNomeTimeFutebol.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtNomeTimeFutebol.Location = New System.Drawing.Point(192, 240)
        Me.txtNomeTimeFutebol.MaxLength = 10
        Me.txtNomeTimeFutebol.MostrarMensagem = True
        Me.txtNomeTimeFutebol.Name = "txtNomeTimeFutebol"
        Me.txtNomeTimeFutebol.Size = New System.Drawing.Size(152, 20)
        Me.txtNomeTimeFutebol.TabIndex = 25
        '
        'lblTimeFutebol
        '
        Me.lblTimeFutebol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeFutebol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeFutebol.Location = New System.Drawing.Point(192, 224)
        Me.lblTimeFutebol.Name = "lblTimeFutebol"
        Me.lblTimeFutebol.Size = New System.Drawing.Size(100, 12)
        Me.lblTimeFutebol.TabIndex = 290
        Me.lblTimeFutebol.Text = "Time de Futebol"
        Me.lblTimeFutebol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(616, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 12)
        Me.Label5.TabIndex = 288
        Me.Label5.Text = "e"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEspecial
        '
        Me.chkEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEspecial.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkEspecial.Image = Nothing
        Me.chkEspecial.Location = New System.Drawing.Point(104, 200)
        Me.chkEspecial.Name = "chkEspecial"
        Me.chkEspecial.Size = New System.Drawing.Size(64, 19)
        Me.chkEspecial.TabIndex = 18
        Me.chkEspecial.Text = "Especial"
        '
        'txtDataCadastroInicio
        '
        Me.txtDataCadastroInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataCadastroInicio.EnterMoveNextControl = True
        Me.txtDataCadastroInicio.Location = New System.Drawing.Point(514, 240)
        Me.txtDataCadastroInicio.Name = "txtDataCadastroInicio"
        Me.txtDataCadastroInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataCadastroInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataCadastroInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataCadastroInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataCadastroInicio.Properties.Mask.BeepOnError = True
        Me.txtDataCadastroInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataCadastroInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataCadastroInicio.Size = New System.Drawing.Size(88, 20)
        Me.txtDataCadastroInicio.TabIndex = 27
        '
        'txtDataCadastroFim
        '
        Me.txtDataCadastroFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataCadastroFim.EnterMoveNextControl = True
        Me.txtDataCadastroFim.Location = New System.Drawing.Point(640, 240)
        Me.txtDataCadastroFim.Name = "txtDataCadastroFim"
        Me.txtDataCadastroFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataCadastroFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataCadastroFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataCadastroFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataCadastroFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataCadastroFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataCadastroFim.Properties.Mask.BeepOnError = True
        Me.txtDataCadastroFim.Properties.ValidateOnEnterKey = True
        Me.txtDataCadastroFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataCadastroFim.Size = New System.Drawing.Size(88, 20)
        Me.txtDataCadastroFim.TabIndex = 28
        '
        'chkDataCadastro
        '
        Me.chkDataCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataCadastro.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkDataCadastro.Image = Nothing
        Me.chkDataCadastro.Location = New System.Drawing.Point(392, 240)
        Me.chkDataCadastro.Name = "chkDataCadastro"
        Me.chkDataCadastro.Size = New System.Drawing.Size(104, 19)
        Me.chkDataCadastro.TabIndex = 26
        Me.chkDataCadastro.Text = "Cadastro Entre"
        '
        'txtDataAtividade
        '
        Me.txtDataAtividade.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataAtividade.EnterMoveNextControl = True
        Me.txtDataAtividade.Location = New System.Drawing.Point(640, 200)
        Me.txtDataAtividade.Name = "txtDataAtividade"
        Me.txtDataAtividade.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataAtividade.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataAtividade.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtividade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtividade.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataAtividade.Properties.Appearance.Options.UseFont = True
        Me.txtDataAtividade.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataAtividade.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataAtividade.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtividade.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataAtividade.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataAtividade.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataAtividade.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataAtividade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataAtividade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataAtividade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataAtividade.Properties.Mask.BeepOnError = True
        Me.txtDataAtividade.Properties.ValidateOnEnterKey = True
        Me.txtDataAtividade.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataAtividade.Size = New System.Drawing.Size(88, 20)
        Me.txtDataAtividade.TabIndex = 22
        '
        'chkSemAtividade
        '
        Me.chkSemAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSemAtividade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkSemAtividade.Image = Nothing
        Me.chkSemAtividade.Location = New System.Drawing.Point(514, 200)
        Me.chkSemAtividade.Name = "chkSemAtividade"
        Me.chkSemAtividade.Size = New System.Drawing.Size(134, 19)
        Me.chkSemAtividade.TabIndex = 21
        Me.chkSemAtividade.Text = "Sem Atividade Desde"
        '
        'txtMesAniversario
        '
        Me.txtMesAniversario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesAniversario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtMesAniversario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesAniversario.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtMesAniversario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesAniversario.ForeColor = System.Drawing.Color.Navy
        Me.txtMesAniversario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtMesAniversario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtMesAniversario.Location = New System.Drawing.Point(648, 160)
        Me.txtMesAniversario.MaxLength = 10
        Me.txtMesAniversario.MostrarMensagem = True
        Me.txtMesAniversario.Name = "txtMesAniversario"
        Me.txtMesAniversario.Size = New System.Drawing.Size(80, 20)
        Me.txtMesAniversario.TabIndex = 16
        Me.txtMesAniversario.Text = "20"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(648, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Mes Aniversário"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiaAniversario
        '
        Me.txtDiaAniversario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDiaAniversario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDiaAniversario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDiaAniversario.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDiaAniversario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaAniversario.ForeColor = System.Drawing.Color.Navy
        Me.txtDiaAniversario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtDiaAniversario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtDiaAniversario.Location = New System.Drawing.Point(593, 160)
        Me.txtDiaAniversario.MaxLength = 10
        Me.txtDiaAniversario.MostrarMensagem = True
        Me.txtDiaAniversario.Name = "txtDiaAniversario"
        Me.txtDiaAniversario.Size = New System.Drawing.Size(40, 20)
        Me.txtDiaAniversario.TabIndex = 15
        Me.txtDiaAniversario.Text = "20"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(593, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 285
        Me.Label4.Text = "Dia"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoClienteFinal
        '
        Me.txtCodigoClienteFinal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoClienteFinal.BackColor = System.Drawing.Color.White
        Me.txtCodigoClienteFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCodigoClienteFinal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoClienteFinal.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoClienteFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoClienteFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoClienteFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtCodigoClienteFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCodigoClienteFinal.Location = New System.Drawing.Point(192, 40)
        Me.txtCodigoClienteFinal.MaxLength = 8
        Me.txtCodigoClienteFinal.MostrarMensagem = True
        Me.txtCodigoClienteFinal.Name = "txtCodigoClienteFinal"
        Me.txtCodigoClienteFinal.Size = New System.Drawing.Size(152, 20)
        Me.txtCodigoClienteFinal.TabIndex = 1
        Me.txtCodigoClienteFinal.Text = "1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(192, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 283
        Me.Label2.Text = "Codigo Final"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RdAmbos
        '
        Me.RdAmbos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdAmbos.ForeColor = System.Drawing.Color.Navy
        Me.RdAmbos.Image = Nothing
        Me.RdAmbos.Location = New System.Drawing.Point(528, 158)
        Me.RdAmbos.Name = "RdAmbos"
        Me.RdAmbos.Size = New System.Drawing.Size(64, 24)
        Me.RdAmbos.TabIndex = 14
        Me.RdAmbos.Text = "Ambos"
        '
        'RdMulher
        '
        Me.RdMulher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdMulher.ForeColor = System.Drawing.Color.Navy
        Me.RdMulher.Image = Nothing
        Me.RdMulher.Location = New System.Drawing.Point(464, 158)
        Me.RdMulher.Name = "RdMulher"
        Me.RdMulher.Size = New System.Drawing.Size(56, 24)
        Me.RdMulher.TabIndex = 13
        Me.RdMulher.Text = "Mulher"
        '
        'RdHomem
        '
        Me.RdHomem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdHomem.ForeColor = System.Drawing.Color.Navy
        Me.RdHomem.Image = Nothing
        Me.RdHomem.Location = New System.Drawing.Point(392, 158)
        Me.RdHomem.Name = "RdHomem"
        Me.RdHomem.Size = New System.Drawing.Size(64, 24)
        Me.RdHomem.TabIndex = 12
        Me.RdHomem.Text = "Homem"
        '
        'txtIdadeFim
        '
        Me.txtIdadeFim.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIdadeFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtIdadeFim.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdadeFim.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtIdadeFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdadeFim.ForeColor = System.Drawing.Color.Navy
        Me.txtIdadeFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtIdadeFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtIdadeFim.Location = New System.Drawing.Point(101, 240)
        Me.txtIdadeFim.MaxLength = 10
        Me.txtIdadeFim.MostrarMensagem = True
        Me.txtIdadeFim.Name = "txtIdadeFim"
        Me.txtIdadeFim.Size = New System.Drawing.Size(80, 20)
        Me.txtIdadeFim.TabIndex = 24
        Me.txtIdadeFim.Text = "20"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(101, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 278
        Me.Label1.Text = "Idade Final"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtBairro.Location = New System.Drawing.Point(392, 80)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(336, 20)
        Me.txtBairro.TabIndex = 4
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(392, 64)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoClienteInicial
        '
        Me.txtCodigoClienteInicial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoClienteInicial.BackColor = System.Drawing.Color.White
        Me.txtCodigoClienteInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCodigoClienteInicial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoClienteInicial.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoClienteInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoClienteInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoClienteInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtCodigoClienteInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCodigoClienteInicial.Location = New System.Drawing.Point(8, 40)
        Me.txtCodigoClienteInicial.MaxLength = 8
        Me.txtCodigoClienteInicial.MostrarMensagem = True
        Me.txtCodigoClienteInicial.Name = "txtCodigoClienteInicial"
        Me.txtCodigoClienteInicial.Size = New System.Drawing.Size(152, 20)
        Me.txtCodigoClienteInicial.TabIndex = 0
        Me.txtCodigoClienteInicial.Text = "1"
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtObservacao.Location = New System.Drawing.Point(192, 160)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(152, 20)
        Me.txtObservacao.TabIndex = 11
        Me.txtObservacao.Text = "OSANCKJSDHJSDHF"
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(192, 144)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 13)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtDDD.Location = New System.Drawing.Point(536, 120)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(40, 20)
        Me.txtDDD.TabIndex = 8
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "00"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 64)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 13)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoCliente.Location = New System.Drawing.Point(8, 24)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(96, 14)
        Me.lblCodigoCliente.TabIndex = 95
        Me.lblCodigoCliente.Text = "Codigo Inicial"
        Me.lblCodigoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtEndereco.Location = New System.Drawing.Point(8, 80)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(336, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtNomeCliente.Location = New System.Drawing.Point(392, 40)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(336, 20)
        Me.txtNomeCliente.TabIndex = 2
        Me.txtNomeCliente.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(392, 24)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cep
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCEP.Location = New System.Drawing.Point(392, 120)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(112, 20)
        Me.txtCEP.TabIndex = 7
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "00000-000"
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(536, 104)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtTelefone.Location = New System.Drawing.Point(592, 120)
        Me.txtTelefone.MaxLength = 20
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(136, 20)
        Me.txtTelefone.TabIndex = 9
        Me.txtTelefone.Text = "0000-0000"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(592, 104)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(392, 104)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIdadeInicio
        '
        Me.txtIdadeInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIdadeInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtIdadeInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdadeInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtIdadeInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdadeInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtIdadeInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtIdadeInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtIdadeInicio.Location = New System.Drawing.Point(8, 240)
        Me.txtIdadeInicio.MaxLength = 10
        Me.txtIdadeInicio.MostrarMensagem = True
        Me.txtIdadeInicio.Name = "txtIdadeInicio"
        Me.txtIdadeInicio.Size = New System.Drawing.Size(80, 20)
        Me.txtIdadeInicio.TabIndex = 23
        Me.txtIdadeInicio.Text = "20"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Items.AddRange(New Object() {"", "AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR", "RJ", "RN", "RO", "RR", "RS", "SE", "SP", "SC", "TO"})
        Me.cbEstado.Location = New System.Drawing.Point(288, 120)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(56, 22)
        Me.cbEstado.TabIndex = 6
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(8, 224)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(96, 12)
        Me.lblDataNascimento.TabIndex = 276
        Me.lblDataNascimento.Text = "Idade Inicial"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(288, 104)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCidade.Location = New System.Drawing.Point(8, 120)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(256, 20)
        Me.txtCidade.TabIndex = 5
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'txtTipoCliente
        '
        Me.txtTipoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtTipoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTipoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtTipoCliente.Location = New System.Drawing.Point(7, 160)
        Me.txtTipoCliente.MaxLength = 100
        Me.txtTipoCliente.MostrarMensagem = True
        Me.txtTipoCliente.Name = "txtTipoCliente"
        Me.txtTipoCliente.Size = New System.Drawing.Size(153, 20)
        Me.txtTipoCliente.TabIndex = 10
        Me.txtTipoCliente.Tag = "OBRIGATORIO"
        Me.txtTipoCliente.Text = "CLIENTE VIP"
        '
        'lblTipoCliente
        '
        Me.lblTipoCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoCliente.Location = New System.Drawing.Point(7, 144)
        Me.lblTipoCliente.Name = "lblTipoCliente"
        Me.lblTipoCliente.Size = New System.Drawing.Size(72, 14)
        Me.lblTipoCliente.TabIndex = 262
        Me.lblTipoCliente.Text = "Tipo"
        Me.lblTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(8, 104)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 226
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLojaOrigem
        '
        Me.txtLojaOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaOrigem.BackColor = System.Drawing.Color.White
        Me.txtLojaOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtLojaOrigem.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLojaOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtLojaOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
        Me.txtLojaOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtLojaOrigem.Location = New System.Drawing.Point(8, 200)
        Me.txtLojaOrigem.MaxLength = 8
        Me.txtLojaOrigem.MostrarMensagem = True
        Me.txtLojaOrigem.Name = "txtLojaOrigem"
        Me.txtLojaOrigem.Size = New System.Drawing.Size(80, 20)
        Me.txtLojaOrigem.TabIndex = 17
        Me.txtLojaOrigem.Text = "1"
        '
        'lblLojaOrigem
        '
        Me.lblLojaOrigem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLojaOrigem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLojaOrigem.Location = New System.Drawing.Point(8, 184)
        Me.lblLojaOrigem.Name = "lblLojaOrigem"
        Me.lblLojaOrigem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLojaOrigem.Size = New System.Drawing.Size(104, 12)
        Me.lblLojaOrigem.TabIndex = 274
        Me.lblLojaOrigem.Text = "Loja de Origem"
        Me.lblLojaOrigem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFidelidade
        '
        Me.chkFidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidade.Image = Nothing
        Me.chkFidelidade.Location = New System.Drawing.Point(192, 200)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(144, 19)
        Me.chkFidelidade.TabIndex = 19
        Me.chkFidelidade.Text = "Programa de Fidelidade"
        '
        'chkComAtividade
        '
        Me.chkComAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComAtividade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkComAtividade.Image = Nothing
        Me.chkComAtividade.Location = New System.Drawing.Point(392, 200)
        Me.chkComAtividade.Name = "chkComAtividade"
        Me.chkComAtividade.Size = New System.Drawing.Size(136, 19)
        Me.chkComAtividade.TabIndex = 20
        Me.chkComAtividade.Text = "Com Compra Desde"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(784, 43)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(224, 285)
        Me.StiOutlookBarInfosProdutos.TabIndex = 2
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(222, 240)
        Me.OutlookPanelFoto.TabIndex = 4
        Me.OutlookPanelFoto.Text = "Foto"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(9, 31)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(204, 192)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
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
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.BarraPrograssao)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Location = New System.Drawing.Point(10, 336)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(998, 372)
        Me.Panel1.TabIndex = 460
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(336, 192)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'BarraPrograssao
        '
        Me.BarraPrograssao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarraPrograssao.EditValue = 100
        Me.BarraPrograssao.Location = New System.Drawing.Point(8, 346)
        Me.BarraPrograssao.Name = "BarraPrograssao"
        Me.BarraPrograssao.Properties.AccessibleName = "custom"
        Me.BarraPrograssao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BarraPrograssao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BarraPrograssao.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.BarraPrograssao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BarraPrograssao.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.BarraPrograssao.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.BarraPrograssao.Size = New System.Drawing.Size(980, 16)
        Me.BarraPrograssao.TabIndex = 114
        Me.BarraPrograssao.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(8, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(980, 332)
        Me.GridControl2.TabIndex = 113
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCodigo, Me.ColNome, Me.ColTipo, Me.ColIdade, Me.ColHomem, Me.ColTelefone, Me.ColEmail, Me.ColEnd, Me.colNumero, Me.colComplemento, Me.ColBairro, Me.ColCEP, Me.ColLoja, Me.ColMalaDireta, Me.ColCidade, Me.ColEstado, Me.ColDataNascimento, Me.ColVisita, Me.ColNomeTimeFutebol})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColTipo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Cliente"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 70
        '
        'ColNome
        '
        Me.ColNome.AppearanceCell.Options.UseTextOptions = True
        Me.ColNome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColNome.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColNome.Caption = "Nome"
        Me.ColNome.FieldName = "Nome Cliente"
        Me.ColNome.Name = "ColNome"
        Me.ColNome.OptionsColumn.AllowEdit = False
        Me.ColNome.OptionsColumn.AllowFocus = False
        Me.ColNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.ReadOnly = True
        Me.ColNome.Visible = True
        Me.ColNome.VisibleIndex = 2
        Me.ColNome.Width = 160
        '
        'ColTipo
        '
        Me.ColTipo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTipo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColTipo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTipo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColTipo.Caption = "Tipo"
        Me.ColTipo.FieldName = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.OptionsColumn.AllowEdit = False
        Me.ColTipo.OptionsColumn.AllowFocus = False
        Me.ColTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.ReadOnly = True
        '
        'ColIdade
        '
        Me.ColIdade.AppearanceCell.Options.UseTextOptions = True
        Me.ColIdade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColIdade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIdade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColIdade.Caption = "Idade"
        Me.ColIdade.FieldName = "Idade"
        Me.ColIdade.Name = "ColIdade"
        Me.ColIdade.OptionsColumn.AllowEdit = False
        Me.ColIdade.OptionsColumn.AllowFocus = False
        Me.ColIdade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.ReadOnly = True
        Me.ColIdade.Visible = True
        Me.ColIdade.VisibleIndex = 3
        Me.ColIdade.Width = 56
        '
        'ColHomem
        '
        Me.ColHomem.AppearanceCell.Options.UseTextOptions = True
        Me.ColHomem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColHomem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColHomem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColHomem.Caption = "Homem"
        Me.ColHomem.FieldName = "Homem"
        Me.ColHomem.Name = "ColHomem"
        Me.ColHomem.OptionsColumn.AllowEdit = False
        Me.ColHomem.OptionsColumn.AllowFocus = False
        Me.ColHomem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColHomem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColHomem.OptionsColumn.ReadOnly = True
        Me.ColHomem.Visible = True
        Me.ColHomem.VisibleIndex = 5
        Me.ColHomem.Width = 65
        '
        'ColTelefone
        '
        Me.ColTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.AllowEdit = False
        Me.ColTelefone.OptionsColumn.AllowFocus = False
        Me.ColTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        Me.ColTelefone.Visible = True
        Me.ColTelefone.VisibleIndex = 6
        Me.ColTelefone.Width = 89
        '
        'ColEmail
        '
        Me.ColEmail.AppearanceCell.Options.UseTextOptions = True
        Me.ColEmail.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColEmail.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEmail.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColEmail.Caption = "E-mail"
        Me.ColEmail.FieldName = "e-mail"
        Me.ColEmail.Name = "ColEmail"
        Me.ColEmail.OptionsColumn.AllowEdit = False
        Me.ColEmail.OptionsColumn.AllowFocus = False
        Me.ColEmail.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmail.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmail.OptionsColumn.ReadOnly = True
        Me.ColEmail.Visible = True
        Me.ColEmail.VisibleIndex = 7
        Me.ColEmail.Width = 151
        '
        'ColEnd
        '
        Me.ColEnd.AppearanceCell.Options.UseTextOptions = True
        Me.ColEnd.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColEnd.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEnd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColEnd.Caption = "Endereco"
        Me.ColEnd.FieldName = "Endereço"
        Me.ColEnd.Name = "ColEnd"
        Me.ColEnd.OptionsColumn.AllowEdit = False
        Me.ColEnd.OptionsColumn.AllowFocus = False
        Me.ColEnd.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEnd.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEnd.OptionsColumn.ReadOnly = True
        Me.ColEnd.Visible = True
        Me.ColEnd.VisibleIndex = 11
        Me.ColEnd.Width = 164
        '
        'colNumero
        '
        Me.colNumero.Caption = "Número"
        Me.colNumero.FieldName = "Numero"
        Me.colNumero.Name = "colNumero"
        Me.colNumero.Visible = True
        Me.colNumero.VisibleIndex = 8
        Me.colNumero.Width = 46
        '
        'colComplemento
        '
        Me.colComplemento.Caption = "Complemento"
        Me.colComplemento.FieldName = "Complemento"
        Me.colComplemento.Name = "colComplemento"
        Me.colComplemento.Visible = True
        Me.colComplemento.VisibleIndex = 9
        Me.colComplemento.Width = 110
        '
        'ColBairro
        '
        Me.ColBairro.AppearanceCell.Options.UseTextOptions = True
        Me.ColBairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColBairro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColBairro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.AllowEdit = False
        Me.ColBairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.ReadOnly = True
        Me.ColBairro.Visible = True
        Me.ColBairro.VisibleIndex = 12
        Me.ColBairro.Width = 113
        '
        'ColCEP
        '
        Me.ColCEP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCEP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCEP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCEP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.AllowEdit = False
        Me.ColCEP.OptionsColumn.AllowFocus = False
        Me.ColCEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.ReadOnly = True
        Me.ColCEP.Visible = True
        Me.ColCEP.VisibleIndex = 13
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 14
        '
        'ColMalaDireta
        '
        Me.ColMalaDireta.AppearanceCell.Options.UseTextOptions = True
        Me.ColMalaDireta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMalaDireta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMalaDireta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMalaDireta.Caption = "X"
        Me.ColMalaDireta.FieldName = "Mala Direta"
        Me.ColMalaDireta.Name = "ColMalaDireta"
        Me.ColMalaDireta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMalaDireta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMalaDireta.Visible = True
        Me.ColMalaDireta.VisibleIndex = 0
        Me.ColMalaDireta.Width = 39
        '
        'ColCidade
        '
        Me.ColCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowEdit = False
        Me.ColCidade.OptionsColumn.AllowFocus = False
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Visible = True
        Me.ColCidade.VisibleIndex = 15
        Me.ColCidade.Width = 109
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Visible = True
        Me.ColEstado.VisibleIndex = 16
        Me.ColEstado.Width = 49
        '
        'ColDataNascimento
        '
        Me.ColDataNascimento.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataNascimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataNascimento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataNascimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataNascimento.Caption = "Nascimento"
        Me.ColDataNascimento.FieldName = "Data Nascimento"
        Me.ColDataNascimento.Name = "ColDataNascimento"
        Me.ColDataNascimento.OptionsColumn.AllowEdit = False
        Me.ColDataNascimento.OptionsColumn.AllowFocus = False
        Me.ColDataNascimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataNascimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataNascimento.OptionsColumn.ReadOnly = True
        Me.ColDataNascimento.Visible = True
        Me.ColDataNascimento.VisibleIndex = 4
        Me.ColDataNascimento.Width = 105
        '
        'ColVisita
        '
        Me.ColVisita.AppearanceCell.Options.UseTextOptions = True
        Me.ColVisita.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColVisita.AppearanceHeader.Options.UseTextOptions = True
        Me.ColVisita.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColVisita.Caption = "Ultima Visita"
        Me.ColVisita.FieldName = "Última Visita"
        Me.ColVisita.Name = "ColVisita"
        Me.ColVisita.OptionsColumn.AllowEdit = False
        Me.ColVisita.OptionsColumn.AllowFocus = False
        Me.ColVisita.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColVisita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColVisita.OptionsColumn.ReadOnly = True
        Me.ColVisita.Visible = True
        Me.ColVisita.VisibleIndex = 10
        Me.ColVisita.Width = 114
        '
        'ColNomeTimeFutebol
        '
        Me.ColNomeTimeFutebol.Caption = "Time de Futebol"
        Me.ColNomeTimeFutebol.FieldName = "NomeTimeFutebol"
        Me.ColNomeTimeFutebol.Name = "ColNomeTimeFutebol"
        Me.ColNomeTimeFutebol.Visible = True
        Me.ColNomeTimeFutebol.VisibleIndex = 17
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 716)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(1018, 19)
        Me.lblBarraRodape.TabIndex = 475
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuSelecionarTodos, Me.btnMenuMarcarTodos, Me.btnMenuDesmarcarTodos, Me.btnMenuCadastros, Me.btnMenuAnterior, Me.btnMenuProximo, Me.btnMenuCadastroClientes, Me.btnMenuSelecionar, Me.btnMenuLimpa, Me.btnMenuEnviarEmail, Me.btnMenuImprimir, Me.btnMenuImprimirListagem, Me.btnMenuImprimirEtiquetas, Me.btnMenuExporta, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 38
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionarTodos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcarTodos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesmarcarTodos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExporta)})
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
        'btnMenuSelecionar
        '
        Me.btnMenuSelecionar.Caption = "Seleciona"
        Me.btnMenuSelecionar.Id = 27
        Me.btnMenuSelecionar.ImageIndex = 6
        Me.btnMenuSelecionar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuSelecionar.Name = "btnMenuSelecionar"
        '
        'btnMenuSelecionarTodos
        '
        Me.btnMenuSelecionarTodos.Caption = "Seleciona Todos os Clientes do Cadastro"
        Me.btnMenuSelecionarTodos.Id = 19
        Me.btnMenuSelecionarTodos.Name = "btnMenuSelecionarTodos"
        '
        'btnMenuLimpa
        '
        Me.btnMenuLimpa.Caption = "Limpa Seleção"
        Me.btnMenuLimpa.Id = 28
        Me.btnMenuLimpa.Name = "btnMenuLimpa"
        '
        'btnMenuMarcarTodos
        '
        Me.btnMenuMarcarTodos.Caption = "Marcar Todos"
        Me.btnMenuMarcarTodos.Id = 21
        Me.btnMenuMarcarTodos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuMarcarTodos.Name = "btnMenuMarcarTodos"
        '
        'btnMenuDesmarcarTodos
        '
        Me.btnMenuDesmarcarTodos.Caption = "Desmarcar Todos"
        Me.btnMenuDesmarcarTodos.Id = 22
        Me.btnMenuDesmarcarTodos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuDesmarcarTodos.Name = "btnMenuDesmarcarTodos"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 31
        Me.btnMenuImprimir.ImageIndex = 7
        Me.btnMenuImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirListagem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirEtiquetas)})
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuImprimirListagem
        '
        Me.btnMenuImprimirListagem.Caption = "Listagem"
        Me.btnMenuImprimirListagem.Id = 32
        Me.btnMenuImprimirListagem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuImprimirListagem.Name = "btnMenuImprimirListagem"
        '
        'btnMenuImprimirEtiquetas
        '
        Me.btnMenuImprimirEtiquetas.Caption = "Etiqueta"
        Me.btnMenuImprimirEtiquetas.Id = 33
        Me.btnMenuImprimirEtiquetas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys))
        Me.btnMenuImprimirEtiquetas.Name = "btnMenuImprimirEtiquetas"
        '
        'btnMenuEnviarEmail
        '
        Me.btnMenuEnviarEmail.Caption = "Enviar Email"
        Me.btnMenuEnviarEmail.Id = 30
        Me.btnMenuEnviarEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuEnviarEmail.Name = "btnMenuEnviarEmail"
        '
        'btnMenuExporta
        '
        Me.btnMenuExporta.Caption = "Exportar"
        Me.btnMenuExporta.Id = 34
        Me.btnMenuExporta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTxt)})
        Me.btnMenuExporta.Name = "btnMenuExporta"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 35
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHtml
        '
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 36
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        '
        'btnMenuExportaTxt
        '
        Me.btnMenuExportaTxt.Caption = "Txt"
        Me.btnMenuExportaTxt.Id = 37
        Me.btnMenuExportaTxt.Name = "btnMenuExportaTxt"
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "&Cadastros"
        Me.btnMenuCadastros.Id = 23
        Me.btnMenuCadastros.ImageIndex = 4
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroClientes)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroClientes
        '
        Me.btnMenuCadastroClientes.Caption = "Clientes"
        Me.btnMenuCadastroClientes.Id = 26
        Me.btnMenuCadastroClientes.ImageIndex = 5
        Me.btnMenuCadastroClientes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuCadastroClientes.Name = "btnMenuCadastroClientes"
        '
        'btnMenuAnterior
        '
        Me.btnMenuAnterior.Caption = "&Anterior"
        Me.btnMenuAnterior.Id = 24
        Me.btnMenuAnterior.ImageIndex = 2
        Me.btnMenuAnterior.Name = "btnMenuAnterior"
        Me.btnMenuAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuProximo
        '
        Me.btnMenuProximo.Caption = "&Próximo"
        Me.btnMenuProximo.Id = 25
        Me.btnMenuProximo.ImageIndex = 3
        Me.btnMenuProximo.Name = "btnMenuProximo"
        Me.btnMenuProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 735)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 698)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 698)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(4, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(5, "PbMenuCadastroClientes.SidebarImage.png")
        Me.imlMenu.Images.SetKeyName(6, "PbMenuSelecionar.SidebarImage.png")
        Me.imlMenu.Images.SetKeyName(7, "PbMenuImpressos.Image.gif")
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
        'FRM_Mala_Direta_Seleciona
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 735)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Mala_Direta_Seleciona"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Selecao para Mala Direta ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtDataCadastroInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataCadastroInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataCadastroFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataCadastroFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataAtividade.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelFoto.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraPrograssao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
