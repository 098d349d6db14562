Partial Class FRM_Consulta_Pedido_Venda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Consulta_Pedido_Venda))
        Me.btTodos = New Stimulsoft.Controls.StiButton
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GBox1 = New System.Windows.Forms.GroupBox
        Me.chkDataCriacao = New System.Windows.Forms.CheckBox
        Me.chkDataEntrega = New System.Windows.Forms.CheckBox
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.cbTipoBusca = New Stimulsoft.Controls.StiComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridConsulta = New DevExpress.XtraGrid.GridControl
        Me.GridPedidos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colNumeroPedido = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomeCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBairroEntrega = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQuantidadeItens = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRETIRADA = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataCriacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataEntrega = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gridItens = New DevExpress.XtraGrid.GridControl
        Me.gridImpressao = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.clmCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmQtd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmEtiquetaNumeroSerie = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmDesconto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.clmTipoNota = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuVisualizar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExporta = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaHTML = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaTXT = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox1.SuspendLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridItens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btTodos
        '
        Me.btTodos.BackColor = System.Drawing.Color.Transparent
        Me.btTodos.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btTodos.Image = Nothing
        Me.btTodos.Location = New System.Drawing.Point(720, 72)
        Me.btTodos.Name = "btTodos"
        Me.btTodos.Size = New System.Drawing.Size(48, 24)
        Me.btTodos.TabIndex = 3
        Me.btTodos.Text = "Todos"
        Me.btTodos.UseVisualStyleBackColor = False
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtBuscaRapida.BackColor = System.Drawing.Color.White
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AMARELO_CLARO
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.AMARELO_CLARO
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUM
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtBuscaRapida.Location = New System.Drawing.Point(8, 72)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(448, 23)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(664, 72)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 24)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GBox1)
        Me.PanelControl2.Controls.Add(Me.GridConsulta)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(800, 392)
        Me.PanelControl2.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(248, 216)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 448
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GBox1
        '
        Me.GBox1.Controls.Add(Me.chkDataCriacao)
        Me.GBox1.Controls.Add(Me.chkDataEntrega)
        Me.GBox1.Controls.Add(Me.txtDataFim)
        Me.GBox1.Controls.Add(Me.txtDataInicio)
        Me.GBox1.Controls.Add(Me.txtBuscaRapida)
        Me.GBox1.Controls.Add(Me.cbTipoBusca)
        Me.GBox1.Controls.Add(Me.btTodos)
        Me.GBox1.Controls.Add(Me.btFiltrar)
        Me.GBox1.Controls.Add(Me.Label2)
        Me.GBox1.Controls.Add(Me.Label1)
        Me.GBox1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBox1.Location = New System.Drawing.Point(12, 8)
        Me.GBox1.Name = "GBox1"
        Me.GBox1.Size = New System.Drawing.Size(780, 112)
        Me.GBox1.TabIndex = 0
        Me.GBox1.TabStop = False
        Me.GBox1.Text = " Busca"
        '
        'chkDataCriacao
        '
        Me.chkDataCriacao.AutoSize = True
        Me.chkDataCriacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataCriacao.Location = New System.Drawing.Point(236, 44)
        Me.chkDataCriacao.Name = "chkDataCriacao"
        Me.chkDataCriacao.Size = New System.Drawing.Size(93, 18)
        Me.chkDataCriacao.TabIndex = 11
        Me.chkDataCriacao.Text = "Data Criação"
        Me.chkDataCriacao.UseVisualStyleBackColor = True
        '
        'chkDataEntrega
        '
        Me.chkDataEntrega.AutoSize = True
        Me.chkDataEntrega.Checked = True
        Me.chkDataEntrega.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDataEntrega.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataEntrega.Location = New System.Drawing.Point(236, 19)
        Me.chkDataEntrega.Name = "chkDataEntrega"
        Me.chkDataEntrega.Size = New System.Drawing.Size(94, 18)
        Me.chkDataEntrega.TabIndex = 10
        Me.chkDataEntrega.Text = "Data Entrega"
        Me.chkDataEntrega.UseVisualStyleBackColor = True
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(112, 40)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataFim.Size = New System.Drawing.Size(96, 20)
        Me.txtDataFim.TabIndex = 9
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 40)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataInicio.Size = New System.Drawing.Size(96, 20)
        Me.txtDataInicio.TabIndex = 8
        '
        'cbTipoBusca
        '
        Me.cbTipoBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoBusca.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoBusca.Items.AddRange(New Object() {"Número do Pedido", "Nome do Cliente", "Abertos", "Liberados", "Faturados", "Cancelados", "À faturar"})
        Me.cbTipoBusca.Location = New System.Drawing.Point(464, 72)
        Me.cbTipoBusca.Name = "cbTipoBusca"
        Me.cbTipoBusca.Size = New System.Drawing.Size(192, 24)
        Me.cbTipoBusca.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(112, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 14)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Inicio"
        '
        'GridConsulta
        '
        Me.GridConsulta.Location = New System.Drawing.Point(12, 128)
        Me.GridConsulta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridConsulta.MainView = Me.GridPedidos
        Me.GridConsulta.Name = "GridConsulta"
        Me.GridConsulta.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.GridConsulta.Size = New System.Drawing.Size(780, 255)
        Me.GridConsulta.TabIndex = 4
        Me.GridConsulta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPedidos, Me.GridView4})
        '
        'GridPedidos
        '
        Me.GridPedidos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridPedidos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridPedidos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridPedidos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.Empty.Options.UseBackColor = True
        Me.GridPedidos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridPedidos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.EvenRow.Options.UseFont = True
        Me.GridPedidos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridPedidos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridPedidos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridPedidos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridPedidos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FocusedCell.Options.UseFont = True
        Me.GridPedidos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridPedidos.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.GridPedidos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FocusedRow.Options.UseFont = True
        Me.GridPedidos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridPedidos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridPedidos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.FooterPanel.Options.UseFont = True
        Me.GridPedidos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridPedidos.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GridPedidos.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridPedidos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridPedidos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridPedidos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridPedidos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridPedidos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridPedidos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.GroupFooter.Options.UseFont = True
        Me.GridPedidos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridPedidos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridPedidos.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridPedidos.Appearance.GroupPanel.Options.UseFont = True
        Me.GridPedidos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridPedidos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridPedidos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.GroupRow.Options.UseFont = True
        Me.GridPedidos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridPedidos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridPedidos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridPedidos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridPedidos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridPedidos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridPedidos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridPedidos.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridPedidos.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridPedidos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridPedidos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridPedidos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridPedidos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridPedidos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridPedidos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.OddRow.Options.UseFont = True
        Me.GridPedidos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridPedidos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridPedidos.Appearance.Preview.Options.UseBackColor = True
        Me.GridPedidos.Appearance.Preview.Options.UseForeColor = True
        Me.GridPedidos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridPedidos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridPedidos.Appearance.Row.Options.UseBackColor = True
        Me.GridPedidos.Appearance.Row.Options.UseFont = True
        Me.GridPedidos.Appearance.Row.Options.UseForeColor = True
        Me.GridPedidos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridPedidos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridPedidos.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridPedidos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridPedidos.Appearance.SelectedRow.Options.UseFont = True
        Me.GridPedidos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridPedidos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridPedidos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridPedidos.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridPedidos.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridPedidos.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridPedidos.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridPedidos.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridPedidos.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridPedidos.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridPedidos.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridPedidos.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridPedidos.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridPedidos.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridPedidos.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridPedidos.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridPedidos.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridPedidos.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridPedidos.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridPedidos.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridPedidos.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.Lines.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridPedidos.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridPedidos.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridPedidos.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridPedidos.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridPedidos.AppearancePrint.Preview.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridPedidos.AppearancePrint.Row.Options.UseFont = True
        Me.GridPedidos.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridPedidos.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridPedidos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridPedidos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNumeroPedido, Me.colNomeCliente, Me.colBairroEntrega, Me.colQuantidadeItens, Me.colRETIRADA, Me.colValor, Me.colDataCriacao, Me.colDataEntrega, Me.colStatus, Me.colCodigoLoja})
        Me.GridPedidos.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.GridPedidos.GridControl = Me.GridConsulta
        Me.GridPedidos.GroupRowHeight = 0
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridPedidos.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridPedidos.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridPedidos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridPedidos.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridPedidos.OptionsNavigation.UseTabKey = False
        Me.GridPedidos.OptionsPrint.PrintDetails = True
        Me.GridPedidos.OptionsPrint.PrintFilterInfo = True
        Me.GridPedidos.OptionsPrint.PrintHorzLines = False
        Me.GridPedidos.OptionsPrint.PrintPreview = True
        Me.GridPedidos.OptionsPrint.PrintVertLines = False
        Me.GridPedidos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridPedidos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridPedidos.OptionsView.EnableAppearanceOddRow = True
        Me.GridPedidos.OptionsView.ShowFooter = True
        Me.GridPedidos.OptionsView.ShowGroupPanel = False
        Me.GridPedidos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridPedidos.OptionsView.ShowIndicator = False
        Me.GridPedidos.PaintStyleName = "MixedXP"
        '
        'colNumeroPedido
        '
        Me.colNumeroPedido.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.colNumeroPedido.AppearanceCell.Options.UseFont = True
        Me.colNumeroPedido.AppearanceCell.Options.UseTextOptions = True
        Me.colNumeroPedido.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colNumeroPedido.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colNumeroPedido.AppearanceHeader.Options.UseFont = True
        Me.colNumeroPedido.AppearanceHeader.Options.UseTextOptions = True
        Me.colNumeroPedido.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colNumeroPedido.Caption = "Num. Pedido"
        Me.colNumeroPedido.FieldName = "ID_PEDIDO"
        Me.colNumeroPedido.Name = "colNumeroPedido"
        Me.colNumeroPedido.OptionsColumn.AllowEdit = False
        Me.colNumeroPedido.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colNumeroPedido.OptionsColumn.ReadOnly = True
        Me.colNumeroPedido.OptionsFilter.AllowAutoFilter = False
        Me.colNumeroPedido.OptionsFilter.AllowFilter = False
        Me.colNumeroPedido.Visible = True
        Me.colNumeroPedido.VisibleIndex = 0
        Me.colNumeroPedido.Width = 74
        '
        'colNomeCliente
        '
        Me.colNomeCliente.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.colNomeCliente.AppearanceCell.Options.UseFont = True
        Me.colNomeCliente.AppearanceCell.Options.UseTextOptions = True
        Me.colNomeCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colNomeCliente.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colNomeCliente.AppearanceHeader.Options.UseFont = True
        Me.colNomeCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.colNomeCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colNomeCliente.Caption = "Nome Cliente"
        Me.colNomeCliente.FieldName = "NM_CLIENTE"
        Me.colNomeCliente.Name = "colNomeCliente"
        Me.colNomeCliente.OptionsColumn.AllowEdit = False
        Me.colNomeCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colNomeCliente.OptionsColumn.ReadOnly = True
        Me.colNomeCliente.OptionsFilter.AllowAutoFilter = False
        Me.colNomeCliente.OptionsFilter.AllowFilter = False
        Me.colNomeCliente.Visible = True
        Me.colNomeCliente.VisibleIndex = 1
        Me.colNomeCliente.Width = 160
        '
        'colBairroEntrega
        '
        Me.colBairroEntrega.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.colBairroEntrega.AppearanceCell.Options.UseFont = True
        Me.colBairroEntrega.AppearanceCell.Options.UseTextOptions = True
        Me.colBairroEntrega.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colBairroEntrega.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colBairroEntrega.AppearanceHeader.Options.UseFont = True
        Me.colBairroEntrega.Caption = "Bairro Entrega"
        Me.colBairroEntrega.FieldName = "ENT_BAIRRO"
        Me.colBairroEntrega.Name = "colBairroEntrega"
        Me.colBairroEntrega.OptionsColumn.AllowEdit = False
        Me.colBairroEntrega.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colBairroEntrega.OptionsColumn.ReadOnly = True
        Me.colBairroEntrega.OptionsFilter.AllowAutoFilter = False
        Me.colBairroEntrega.OptionsFilter.AllowFilter = False
        Me.colBairroEntrega.Visible = True
        Me.colBairroEntrega.VisibleIndex = 2
        Me.colBairroEntrega.Width = 160
        '
        'colQuantidadeItens
        '
        Me.colQuantidadeItens.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.colQuantidadeItens.AppearanceCell.Options.UseFont = True
        Me.colQuantidadeItens.AppearanceCell.Options.UseTextOptions = True
        Me.colQuantidadeItens.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantidadeItens.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colQuantidadeItens.AppearanceHeader.Options.UseFont = True
        Me.colQuantidadeItens.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantidadeItens.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantidadeItens.Caption = "Quantidade Itens"
        Me.colQuantidadeItens.FieldName = "QUANTIDADE"
        Me.colQuantidadeItens.Name = "colQuantidadeItens"
        Me.colQuantidadeItens.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colQuantidadeItens.Visible = True
        Me.colQuantidadeItens.VisibleIndex = 4
        '
        'colRETIRADA
        '
        Me.colRETIRADA.AppearanceCell.Options.UseTextOptions = True
        Me.colRETIRADA.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRETIRADA.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colRETIRADA.AppearanceHeader.Options.UseFont = True
        Me.colRETIRADA.Caption = "ENTREGA"
        Me.colRETIRADA.FieldName = "ENTREGA"
        Me.colRETIRADA.Name = "colRETIRADA"
        Me.colRETIRADA.Visible = True
        Me.colRETIRADA.VisibleIndex = 3
        Me.colRETIRADA.Width = 70
        '
        'colValor
        '
        Me.colValor.AppearanceCell.Options.UseTextOptions = True
        Me.colValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colValor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colValor.AppearanceHeader.Options.UseFont = True
        Me.colValor.AppearanceHeader.Options.UseTextOptions = True
        Me.colValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colValor.Caption = "Valor"
        Me.colValor.DisplayFormat.FormatString = "#0.00"
        Me.colValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValor.FieldName = "TOTAL"
        Me.colValor.Name = "colValor"
        Me.colValor.OptionsColumn.AllowEdit = False
        Me.colValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colValor.OptionsColumn.ReadOnly = True
        Me.colValor.OptionsFilter.AllowAutoFilter = False
        Me.colValor.OptionsFilter.AllowFilter = False
        Me.colValor.Visible = True
        Me.colValor.VisibleIndex = 7
        Me.colValor.Width = 83
        '
        'colDataCriacao
        '
        Me.colDataCriacao.AppearanceCell.Options.UseTextOptions = True
        Me.colDataCriacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDataCriacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colDataCriacao.AppearanceHeader.Options.UseFont = True
        Me.colDataCriacao.AppearanceHeader.Options.UseTextOptions = True
        Me.colDataCriacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colDataCriacao.Caption = "Data Criação"
        Me.colDataCriacao.FieldName = "DT_CRIACAO"
        Me.colDataCriacao.Name = "colDataCriacao"
        Me.colDataCriacao.OptionsColumn.AllowEdit = False
        Me.colDataCriacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDataCriacao.OptionsColumn.ReadOnly = True
        Me.colDataCriacao.OptionsFilter.AllowAutoFilter = False
        Me.colDataCriacao.OptionsFilter.AllowFilter = False
        Me.colDataCriacao.Visible = True
        Me.colDataCriacao.VisibleIndex = 5
        Me.colDataCriacao.Width = 78
        '
        'colDataEntrega
        '
        Me.colDataEntrega.AppearanceCell.Options.UseTextOptions = True
        Me.colDataEntrega.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDataEntrega.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colDataEntrega.AppearanceHeader.Options.UseFont = True
        Me.colDataEntrega.Caption = "Data Entrega"
        Me.colDataEntrega.FieldName = "DT_ENTREGA"
        Me.colDataEntrega.Name = "colDataEntrega"
        Me.colDataEntrega.OptionsColumn.AllowEdit = False
        Me.colDataEntrega.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDataEntrega.OptionsColumn.ReadOnly = True
        Me.colDataEntrega.OptionsFilter.AllowAutoFilter = False
        Me.colDataEntrega.OptionsFilter.AllowFilter = False
        Me.colDataEntrega.Visible = True
        Me.colDataEntrega.VisibleIndex = 6
        Me.colDataEntrega.Width = 73
        '
        'colStatus
        '
        Me.colStatus.AppearanceCell.Options.UseTextOptions = True
        Me.colStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatus.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colStatus.AppearanceHeader.Options.UseFont = True
        Me.colStatus.Caption = "Status"
        Me.colStatus.FieldName = "DS_STATUS"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colStatus.OptionsColumn.ReadOnly = True
        Me.colStatus.OptionsFilter.AllowAutoFilter = False
        Me.colStatus.OptionsFilter.AllowFilter = False
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 8
        Me.colStatus.Width = 80
        '
        'colCodigoLoja
        '
        Me.colCodigoLoja.Caption = "Código Loja"
        Me.colCodigoLoja.FieldName = "ID_LOJA"
        Me.colCodigoLoja.Name = "colCodigoLoja"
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
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridConsulta
        Me.GridView4.Name = "GridView4"
        '
        'gridItens
        '
        Me.gridItens.Location = New System.Drawing.Point(424, 192)
        Me.gridItens.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridItens.MainView = Me.gridImpressao
        Me.gridItens.Name = "gridItens"
        Me.gridItens.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit3})
        Me.gridItens.Size = New System.Drawing.Size(352, 191)
        Me.gridItens.TabIndex = 450
        Me.gridItens.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridImpressao, Me.GridView2})
        Me.gridItens.Visible = False
        '
        'gridImpressao
        '
        Me.gridImpressao.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gridImpressao.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gridImpressao.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gridImpressao.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.Empty.Options.UseBackColor = True
        Me.gridImpressao.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.gridImpressao.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.EvenRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.EvenRow.Options.UseFont = True
        Me.gridImpressao.Appearance.EvenRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gridImpressao.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridImpressao.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gridImpressao.Appearance.FixedLine.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FocusedCell.Options.UseFont = True
        Me.gridImpressao.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gridImpressao.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.gridImpressao.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FocusedRow.Options.UseFont = True
        Me.gridImpressao.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.FooterPanel.Options.UseFont = True
        Me.gridImpressao.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gridImpressao.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridImpressao.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gridImpressao.Appearance.GroupButton.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.GroupButton.Options.UseForeColor = True
        Me.gridImpressao.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gridImpressao.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gridImpressao.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridImpressao.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupPanel.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.GroupRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.gridImpressao.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridImpressao.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gridImpressao.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gridImpressao.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridImpressao.Appearance.HorzLine.Options.UseBackColor = True
        Me.gridImpressao.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.gridImpressao.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.OddRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.OddRow.Options.UseFont = True
        Me.gridImpressao.Appearance.OddRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridImpressao.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridImpressao.Appearance.Preview.Options.UseBackColor = True
        Me.gridImpressao.Appearance.Preview.Options.UseForeColor = True
        Me.gridImpressao.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.gridImpressao.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.Row.Options.UseBackColor = True
        Me.gridImpressao.Appearance.Row.Options.UseFont = True
        Me.gridImpressao.Appearance.Row.Options.UseForeColor = True
        Me.gridImpressao.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gridImpressao.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gridImpressao.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.SelectedRow.Options.UseFont = True
        Me.gridImpressao.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridImpressao.Appearance.VertLine.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridImpressao.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridImpressao.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gridImpressao.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridImpressao.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gridImpressao.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.gridImpressao.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridImpressao.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridImpressao.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.Lines.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.Lines.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.Preview.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gridImpressao.AppearancePrint.Row.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Row.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridImpressao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmCodigo, Me.clmProduto, Me.clmQtd, Me.clmEtiquetaNumeroSerie, Me.clmPreco, Me.clmValor, Me.clmDesconto, Me.clmTipoNota})
        Me.gridImpressao.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.gridImpressao.GridControl = Me.gridItens
        Me.gridImpressao.GroupRowHeight = 0
        Me.gridImpressao.Name = "gridImpressao"
        Me.gridImpressao.OptionsBehavior.AllowIncrementalSearch = True
        Me.gridImpressao.OptionsBehavior.AutoExpandAllGroups = True
        Me.gridImpressao.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gridImpressao.OptionsMenu.EnableGroupPanelMenu = False
        Me.gridImpressao.OptionsNavigation.AutoMoveRowFocus = False
        Me.gridImpressao.OptionsNavigation.UseTabKey = False
        Me.gridImpressao.OptionsPrint.PrintDetails = True
        Me.gridImpressao.OptionsPrint.PrintFilterInfo = True
        Me.gridImpressao.OptionsPrint.PrintHorzLines = False
        Me.gridImpressao.OptionsPrint.PrintPreview = True
        Me.gridImpressao.OptionsPrint.PrintVertLines = False
        Me.gridImpressao.OptionsView.EnableAppearanceEvenRow = True
        Me.gridImpressao.OptionsView.EnableAppearanceOddRow = True
        Me.gridImpressao.OptionsView.ShowFooter = True
        Me.gridImpressao.OptionsView.ShowGroupPanel = False
        Me.gridImpressao.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridImpressao.OptionsView.ShowIndicator = False
        Me.gridImpressao.PaintStyleName = "MixedXP"
        '
        'clmCodigo
        '
        Me.clmCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.clmCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.clmCodigo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.clmCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmCodigo.Caption = "Código"
        Me.clmCodigo.FieldName = "CodigoProdutoImpressao"
        Me.clmCodigo.Name = "clmCodigo"
        Me.clmCodigo.Visible = True
        Me.clmCodigo.VisibleIndex = 0
        Me.clmCodigo.Width = 190
        '
        'clmProduto
        '
        Me.clmProduto.Caption = "Produto"
        Me.clmProduto.FieldName = "NomeProduto"
        Me.clmProduto.Name = "clmProduto"
        Me.clmProduto.Visible = True
        Me.clmProduto.VisibleIndex = 1
        Me.clmProduto.Width = 385
        '
        'clmQtd
        '
        Me.clmQtd.AppearanceCell.Options.UseTextOptions = True
        Me.clmQtd.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmQtd.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmQtd.AppearanceHeader.Options.UseTextOptions = True
        Me.clmQtd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmQtd.Caption = "Qtde"
        Me.clmQtd.FieldName = "Quantidade"
        Me.clmQtd.Name = "clmQtd"
        Me.clmQtd.Visible = True
        Me.clmQtd.VisibleIndex = 2
        Me.clmQtd.Width = 115
        '
        'clmEtiquetaNumeroSerie
        '
        Me.clmEtiquetaNumeroSerie.AppearanceCell.Options.UseTextOptions = True
        Me.clmEtiquetaNumeroSerie.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.clmEtiquetaNumeroSerie.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmEtiquetaNumeroSerie.AppearanceHeader.Options.UseTextOptions = True
        Me.clmEtiquetaNumeroSerie.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmEtiquetaNumeroSerie.Caption = "Etiqueta/Num. Série"
        Me.clmEtiquetaNumeroSerie.FieldName = "CodigoIdentificacao"
        Me.clmEtiquetaNumeroSerie.Name = "clmEtiquetaNumeroSerie"
        Me.clmEtiquetaNumeroSerie.Width = 190
        '
        'clmPreco
        '
        Me.clmPreco.Caption = "Preço"
        Me.clmPreco.DisplayFormat.FormatString = "N2"
        Me.clmPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmPreco.FieldName = "Preco"
        Me.clmPreco.Name = "clmPreco"
        Me.clmPreco.Visible = True
        Me.clmPreco.VisibleIndex = 3
        Me.clmPreco.Width = 126
        '
        'clmValor
        '
        Me.clmValor.Caption = "Valor"
        Me.clmValor.DisplayFormat.FormatString = "N2"
        Me.clmValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmValor.FieldName = "Total"
        Me.clmValor.Name = "clmValor"
        Me.clmValor.Visible = True
        Me.clmValor.VisibleIndex = 4
        Me.clmValor.Width = 116
        '
        'clmDesconto
        '
        Me.clmDesconto.Caption = "Desconto"
        Me.clmDesconto.DisplayFormat.FormatString = "N2"
        Me.clmDesconto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmDesconto.FieldName = "DescontoItem"
        Me.clmDesconto.Name = "clmDesconto"
        Me.clmDesconto.Visible = True
        Me.clmDesconto.VisibleIndex = 5
        Me.clmDesconto.Width = 102
        '
        'clmTipoNota
        '
        Me.clmTipoNota.Caption = "Tipo de Nota"
        Me.clmTipoNota.FieldName = "DescricaoTipoNota"
        Me.clmTipoNota.Name = "clmTipoNota"
        Me.clmTipoNota.Visible = True
        Me.clmTipoNota.VisibleIndex = 6
        Me.clmTipoNota.Width = 141
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemCalcEdit1.ShowCloseButton = True
        Me.RepositoryItemCalcEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridItens
        Me.GridView2.Name = "GridView2"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbPagamento.DisabledImage.png")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuVisualizar, Me.btnMenuExporta, Me.btnMenuExportaExcel, Me.btnMenuExportaHTML, Me.btnMenuExportaTXT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 28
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExporta)})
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
        'btnMenuVisualizar
        '
        Me.btnMenuVisualizar.Caption = "Visualizar"
        Me.btnMenuVisualizar.Id = 22
        Me.btnMenuVisualizar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuVisualizar.Name = "btnMenuVisualizar"
        '
        'btnMenuExporta
        '
        Me.btnMenuExporta.Caption = "Exporta"
        Me.btnMenuExporta.Id = 24
        Me.btnMenuExporta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHTML), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTXT)})
        Me.btnMenuExporta.Name = "btnMenuExporta"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 25
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHTML
        '
        Me.btnMenuExportaHTML.Caption = "Html"
        Me.btnMenuExportaHTML.Id = 26
        Me.btnMenuExportaHTML.Name = "btnMenuExportaHTML"
        '
        'btnMenuExportaTXT
        '
        Me.btnMenuExportaTXT.Caption = "Txt"
        Me.btnMenuExportaTXT.Id = 27
        Me.btnMenuExportaTXT.Name = "btnMenuExportaTXT"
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(818, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 456)
        Me.barDockControlBottom.Size = New System.Drawing.Size(818, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 419)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(818, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 419)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(-1, 436)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(828, 22)
        Me.LabelControl1.TabIndex = 451
        Me.LabelControl1.Text = "  F6 - Visualizar"
        '
        'FRM_Consulta_Pedido_Venda
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(818, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.gridItens)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Consulta_Pedido_Venda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Consulta de Pedidos de Venda ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox1.ResumeLayout(False)
        Me.GBox1.PerformLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridItens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
