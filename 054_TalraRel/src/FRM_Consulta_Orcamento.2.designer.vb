Partial Class FRM_Consulta_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Consulta_Orcamento))
        Me.btTodos = New Stimulsoft.Controls.StiButton()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gridItens = New DevExpress.XtraGrid.GridControl()
        Me.gridImpressao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTipoBusca = New Stimulsoft.Controls.StiComboBox()
        Me.GridConsulta = New DevExpress.XtraGrid.GridControl()
        Me.GridOrcamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColNumeroOrcamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstadoOrcamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCheckBox = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColCodigoCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodEstOrcamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDesconto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorEntrega = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDocumentoCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridItens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox1.SuspendLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btTodos
        '
        Me.btTodos.BackColor = System.Drawing.Color.Transparent
        Me.btTodos.Image = Nothing
        Me.btTodos.Location = New System.Drawing.Point(720, 56)
        Me.btTodos.Name = "btTodos"
        Me.btTodos.Size = New System.Drawing.Size(48, 24)
        Me.btTodos.TabIndex = 3
        Me.btTodos.Text = "Todos"
        Me.btTodos.UseVisualStyleBackColor = False
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(8, 56)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(448, 23)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(664, 56)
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
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.gridItens)
        Me.PanelControl2.Controls.Add(Me.GBox1)
        Me.PanelControl2.Controls.Add(Me.GridConsulta)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(800, 368)
        Me.PanelControl2.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(192, 224)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 450
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'gridItens
        '
        Me.gridItens.Location = New System.Drawing.Point(432, 41)
        Me.gridItens.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridItens.MainView = Me.gridImpressao
        Me.gridItens.Name = "gridItens"
        Me.gridItens.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit3})
        Me.gridItens.Size = New System.Drawing.Size(352, 191)
        Me.gridItens.TabIndex = 449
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
        Me.gridImpressao.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.gridImpressao.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.gridImpressao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gridImpressao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn7, Me.GridColumn8})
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
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Código"
        Me.GridColumn1.FieldName = "Código Produto"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 190
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Produto"
        Me.GridColumn2.FieldName = "Nome Produto"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 385
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Qtde"
        Me.GridColumn3.FieldName = "QUANTIDADE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 115
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Preço"
        Me.GridColumn4.DisplayFormat.FormatString = "N2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "PRECO"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 126
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Valor"
        Me.GridColumn5.DisplayFormat.FormatString = "N2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "TOTAL"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 116
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Desconto"
        Me.GridColumn7.DisplayFormat.FormatString = "N2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "DESCONTO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 102
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Tipo de Nota"
        Me.GridColumn8.FieldName = "DESC_TIPO_NOTA"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 141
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
        'GBox1
        '
        Me.GBox1.Controls.Add(Me.txtDataFim)
        Me.GBox1.Controls.Add(Me.txtDataInicio)
        Me.GBox1.Controls.Add(Me.Label2)
        Me.GBox1.Controls.Add(Me.Label1)
        Me.GBox1.Controls.Add(Me.txtBuscaRapida)
        Me.GBox1.Controls.Add(Me.cbTipoBusca)
        Me.GBox1.Controls.Add(Me.btTodos)
        Me.GBox1.Controls.Add(Me.btFiltrar)
        Me.GBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBox1.Location = New System.Drawing.Point(12, 8)
        Me.GBox1.Name = "GBox1"
        Me.GBox1.Size = New System.Drawing.Size(780, 88)
        Me.GBox1.TabIndex = 0
        Me.GBox1.TabStop = False
        Me.GBox1.Text = " Busca"
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(CType(0, Long))
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(112, 32)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.txtDataFim.Size = New System.Drawing.Size(86, 20)
        Me.txtDataFim.TabIndex = 9
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(CType(0, Long))
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 32)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 20)
        Me.txtDataInicio.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(112, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Fim"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Início"
        '
        'cbTipoBusca
        '
        Me.cbTipoBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoBusca.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoBusca.Items.AddRange(New Object() {"Número do Orçamento", "Nome do Cliente", "Abertos", "Cancelados", "Aprovados"})
        Me.cbTipoBusca.Location = New System.Drawing.Point(464, 56)
        Me.cbTipoBusca.Name = "cbTipoBusca"
        Me.cbTipoBusca.Size = New System.Drawing.Size(192, 24)
        Me.cbTipoBusca.TabIndex = 1
        '
        'GridConsulta
        '
        Me.GridConsulta.Location = New System.Drawing.Point(8, 104)
        Me.GridConsulta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridConsulta.MainView = Me.GridOrcamentos
        Me.GridConsulta.Name = "GridConsulta"
        Me.GridConsulta.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.GridConsulta.Size = New System.Drawing.Size(780, 255)
        Me.GridConsulta.TabIndex = 4
        Me.GridConsulta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridOrcamentos, Me.GridView4})
        '
        'GridOrcamentos
        '
        Me.GridOrcamentos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridOrcamentos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.Empty.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridOrcamentos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.EvenRow.Options.UseFont = True
        Me.GridOrcamentos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridOrcamentos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridOrcamentos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridOrcamentos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridOrcamentos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FocusedCell.Options.UseFont = True
        Me.GridOrcamentos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridOrcamentos.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.GridOrcamentos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FocusedRow.Options.UseFont = True
        Me.GridOrcamentos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridOrcamentos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.FooterPanel.Options.UseFont = True
        Me.GridOrcamentos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GridOrcamentos.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridOrcamentos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridOrcamentos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridOrcamentos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.GroupFooter.Options.UseFont = True
        Me.GridOrcamentos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.GroupPanel.Options.UseFont = True
        Me.GridOrcamentos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridOrcamentos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.GroupRow.Options.UseFont = True
        Me.GridOrcamentos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridOrcamentos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridOrcamentos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridOrcamentos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridOrcamentos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridOrcamentos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridOrcamentos.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridOrcamentos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridOrcamentos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridOrcamentos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridOrcamentos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridOrcamentos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.OddRow.Options.UseFont = True
        Me.GridOrcamentos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridOrcamentos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridOrcamentos.Appearance.Preview.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.Preview.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridOrcamentos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridOrcamentos.Appearance.Row.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.Row.Options.UseFont = True
        Me.GridOrcamentos.Appearance.Row.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridOrcamentos.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridOrcamentos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridOrcamentos.Appearance.SelectedRow.Options.UseFont = True
        Me.GridOrcamentos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridOrcamentos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridOrcamentos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridOrcamentos.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridOrcamentos.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridOrcamentos.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridOrcamentos.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridOrcamentos.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridOrcamentos.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridOrcamentos.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridOrcamentos.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridOrcamentos.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridOrcamentos.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridOrcamentos.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridOrcamentos.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridOrcamentos.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridOrcamentos.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridOrcamentos.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.Lines.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridOrcamentos.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridOrcamentos.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridOrcamentos.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridOrcamentos.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridOrcamentos.AppearancePrint.Preview.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridOrcamentos.AppearancePrint.Row.Options.UseFont = True
        Me.GridOrcamentos.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridOrcamentos.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridOrcamentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridOrcamentos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColNumeroOrcamento, Me.ColCliente, Me.ColValorTotal, Me.ColEstadoOrcamento, Me.ColCheckBox, Me.ColCodigoCliente, Me.ColCodigoLoja, Me.ColCodEstOrcamento, Me.ColSubTotal, Me.ColDesconto, Me.ColValorEntrega, Me.ColDocumentoCliente})
        Me.GridOrcamentos.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.GridOrcamentos.GridControl = Me.GridConsulta
        Me.GridOrcamentos.GroupRowHeight = 0
        Me.GridOrcamentos.Name = "GridOrcamentos"
        Me.GridOrcamentos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridOrcamentos.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridOrcamentos.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridOrcamentos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridOrcamentos.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridOrcamentos.OptionsNavigation.UseTabKey = False
        Me.GridOrcamentos.OptionsPrint.PrintDetails = True
        Me.GridOrcamentos.OptionsPrint.PrintFilterInfo = True
        Me.GridOrcamentos.OptionsPrint.PrintHorzLines = False
        Me.GridOrcamentos.OptionsPrint.PrintPreview = True
        Me.GridOrcamentos.OptionsPrint.PrintVertLines = False
        Me.GridOrcamentos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridOrcamentos.OptionsView.EnableAppearanceOddRow = True
        Me.GridOrcamentos.OptionsView.ShowFooter = True
        Me.GridOrcamentos.OptionsView.ShowGroupPanel = False
        Me.GridOrcamentos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridOrcamentos.OptionsView.ShowIndicator = False
        Me.GridOrcamentos.PaintStyleName = "MixedXP"
        '
        'ColNumeroOrcamento
        '
        Me.ColNumeroOrcamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ColNumeroOrcamento.AppearanceCell.Options.UseFont = True
        Me.ColNumeroOrcamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumeroOrcamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColNumeroOrcamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColNumeroOrcamento.AppearanceHeader.Options.UseFont = True
        Me.ColNumeroOrcamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNumeroOrcamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumeroOrcamento.Caption = "Nº do Orçamento"
        Me.ColNumeroOrcamento.FieldName = "ID_ORCAMENTO"
        Me.ColNumeroOrcamento.Name = "ColNumeroOrcamento"
        Me.ColNumeroOrcamento.OptionsColumn.AllowEdit = False
        Me.ColNumeroOrcamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColNumeroOrcamento.OptionsColumn.ReadOnly = True
        Me.ColNumeroOrcamento.OptionsFilter.AllowAutoFilter = False
        Me.ColNumeroOrcamento.OptionsFilter.AllowFilter = False
        Me.ColNumeroOrcamento.Visible = True
        Me.ColNumeroOrcamento.VisibleIndex = 1
        Me.ColNumeroOrcamento.Width = 143
        '
        'ColCliente
        '
        Me.ColCliente.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ColCliente.AppearanceCell.Options.UseFont = True
        Me.ColCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCliente.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColCliente.AppearanceHeader.Options.UseFont = True
        Me.ColCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCliente.Caption = "Cliente"
        Me.ColCliente.FieldName = "Nome Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.OptionsColumn.AllowEdit = False
        Me.ColCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCliente.OptionsColumn.ReadOnly = True
        Me.ColCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColCliente.OptionsFilter.AllowFilter = False
        Me.ColCliente.Visible = True
        Me.ColCliente.VisibleIndex = 2
        Me.ColCliente.Width = 277
        '
        'ColValorTotal
        '
        Me.ColValorTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorTotal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColValorTotal.AppearanceHeader.Options.UseFont = True
        Me.ColValorTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValorTotal.Caption = "Valor Total"
        Me.ColValorTotal.DisplayFormat.FormatString = "#0.00"
        Me.ColValorTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorTotal.FieldName = "TOTAL"
        Me.ColValorTotal.Name = "ColValorTotal"
        Me.ColValorTotal.OptionsColumn.AllowEdit = False
        Me.ColValorTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorTotal.OptionsColumn.ReadOnly = True
        Me.ColValorTotal.OptionsFilter.AllowAutoFilter = False
        Me.ColValorTotal.OptionsFilter.AllowFilter = False
        Me.ColValorTotal.Visible = True
        Me.ColValorTotal.VisibleIndex = 3
        Me.ColValorTotal.Width = 127
        '
        'ColEstadoOrcamento
        '
        Me.ColEstadoOrcamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstadoOrcamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstadoOrcamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColEstadoOrcamento.AppearanceHeader.Options.UseFont = True
        Me.ColEstadoOrcamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstadoOrcamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstadoOrcamento.Caption = "Estado do Orçamento"
        Me.ColEstadoOrcamento.FieldName = "DESC_ESTADO_ORCAMENTO"
        Me.ColEstadoOrcamento.Name = "ColEstadoOrcamento"
        Me.ColEstadoOrcamento.OptionsColumn.AllowEdit = False
        Me.ColEstadoOrcamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstadoOrcamento.OptionsColumn.ReadOnly = True
        Me.ColEstadoOrcamento.OptionsFilter.AllowAutoFilter = False
        Me.ColEstadoOrcamento.OptionsFilter.AllowFilter = False
        Me.ColEstadoOrcamento.Visible = True
        Me.ColEstadoOrcamento.VisibleIndex = 4
        Me.ColEstadoOrcamento.Width = 163
        '
        'ColCheckBox
        '
        Me.ColCheckBox.Caption = "Cancelar"
        Me.ColCheckBox.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.ColCheckBox.FieldName = "ColCheckBox"
        Me.ColCheckBox.Name = "ColCheckBox"
        Me.ColCheckBox.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCheckBox.OptionsFilter.AllowAutoFilter = False
        Me.ColCheckBox.OptionsFilter.AllowFilter = False
        Me.ColCheckBox.ToolTip = "Selecione os Orçamentos a serem cancelados"
        Me.ColCheckBox.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.ColCheckBox.Visible = True
        Me.ColCheckBox.VisibleIndex = 0
        Me.ColCheckBox.Width = 68
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'ColCodigoCliente
        '
        Me.ColCodigoCliente.Caption = "GridColumn1"
        Me.ColCodigoCliente.FieldName = "Código Cliente"
        Me.ColCodigoCliente.Name = "ColCodigoCliente"
        '
        'ColCodigoLoja
        '
        Me.ColCodigoLoja.Caption = "Código Loja"
        Me.ColCodigoLoja.FieldName = "Código Loja"
        Me.ColCodigoLoja.Name = "ColCodigoLoja"
        '
        'ColCodEstOrcamento
        '
        Me.ColCodEstOrcamento.Caption = "ESTADO_ORCAMENTO"
        Me.ColCodEstOrcamento.FieldName = "ESTADO_ORCAMENTO"
        Me.ColCodEstOrcamento.Name = "ColCodEstOrcamento"
        '
        'ColSubTotal
        '
        Me.ColSubTotal.Caption = "SubTotal"
        Me.ColSubTotal.FieldName = "SUBTOTAL"
        Me.ColSubTotal.Name = "ColSubTotal"
        '
        'ColDesconto
        '
        Me.ColDesconto.Caption = "Desconto"
        Me.ColDesconto.FieldName = "DESCONTO"
        Me.ColDesconto.Name = "ColDesconto"
        '
        'ColValorEntrega
        '
        Me.ColValorEntrega.Caption = "Valor Entrega"
        Me.ColValorEntrega.FieldName = "VALOR_ENTREGA"
        Me.ColValorEntrega.Name = "ColValorEntrega"
        '
        'ColDocumentoCliente
        '
        Me.ColDocumentoCliente.Caption = "GridColumn9"
        Me.ColDocumentoCliente.FieldName = "DOCUMENTO_CLIENTE"
        Me.ColDocumentoCliente.Name = "ColDocumentoCliente"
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
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridConsulta
        Me.GridView4.Name = "GridView4"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuFim, Me.btnMenuEnviarEmail, Me.btnMenuImprimir, Me.btnMenuCancelar, Me.btnMenuVisualizar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizar)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEnviarEmail
        '
        Me.btnMenuEnviarEmail.Caption = "Enviar por e-mail"
        Me.btnMenuEnviarEmail.Id = 19
        Me.btnMenuEnviarEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuEnviarEmail.Name = "btnMenuEnviarEmail"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 20
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar"
        Me.btnMenuCancelar.Id = 21
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuVisualizar
        '
        Me.btnMenuVisualizar.Caption = "Visualizar"
        Me.btnMenuVisualizar.Id = 22
        Me.btnMenuVisualizar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuVisualizar.Name = "btnMenuVisualizar"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(818, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 432)
        Me.BarDockControl2.Size = New System.Drawing.Size(818, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 395)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(818, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 395)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 413)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(818, 19)
        Me.lblRodape.TabIndex = 474
        Me.lblRodape.Text = "F1 - Enviar por e-mail | F3 -Imprimir | F5 - Cancelar | F6 - Visualizar"
        '
        'FRM_Consulta_Orcamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(818, 432)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Consulta_Orcamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Consulta de Orçamentos ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridItens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox1.ResumeLayout(False)
        Me.GBox1.PerformLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
