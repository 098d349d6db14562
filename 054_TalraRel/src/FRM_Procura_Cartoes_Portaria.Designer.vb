Partial Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer 
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Procura_Cartoes_Portaria))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GbAguarde = New System.Windows.Forms.GroupBox()
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_CartaoPg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_NomePg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_RGPg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TelefonePg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CaixaPg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_DataHoraPg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblMulheresSC = New System.Windows.Forms.Label()
        Me.txtMulheresSC = New Controles.TextoNumerico()
        Me.lblMulheres = New System.Windows.Forms.Label()
        Me.txtMulheres = New Controles.TextoNumerico()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTotalCartoes = New Controles.TextoNumerico()
        Me.lblPagos = New System.Windows.Forms.Label()
        Me.txtPagos = New Controles.TextoNumerico()
        Me.lblHomensSC = New System.Windows.Forms.Label()
        Me.txtHomensSC = New Controles.TextoNumerico()
        Me.lblHomens = New System.Windows.Forms.Label()
        Me.txtHomens = New Controles.TextoNumerico()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFiltar = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCriterioBusca = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuElimina = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimirCadastrados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuBloquear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTirarConsumacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMudarConsumacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimite = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMudarSexo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGerarCartoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProcurarCartoesPagos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCartaoPrePago = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConsultaSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLancaCredito = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAbaterProdutoCartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtDigiteAqui = New Controles.TextoNumerico()
        Me.lblCriterioBusca = New System.Windows.Forms.Label()
        Me.lblDigiteAqui = New System.Windows.Forms.Label()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCartao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCodigoCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaConsumacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaBloqueado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaSexo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDataNascimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaRG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValConsumacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaLimite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEventoFesta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_HoraEntrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_LjCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtTaxaEntrega = New System.Windows.Forms.Label()
        Me.txtNumeroItens = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.Label()
        Me.txtServico = New System.Windows.Forms.Label()
        Me.txtDesconto = New System.Windows.Forms.Label()
        Me.txtSubtotal = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Timers.Timer()
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.colGuidVenda = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GbAguarde.SuspendLayout()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboCriterioBusca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GbAguarde)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.GroupBox3)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 508)
        Me.PanelControl1.TabIndex = 0
        '
        'GbAguarde
        '
        Me.GbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GbAguarde.Controls.Add(Me.progressBarControl3)
        Me.GbAguarde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GbAguarde.ForeColor = System.Drawing.Color.Navy
        Me.GbAguarde.Location = New System.Drawing.Point(96, 232)
        Me.GbAguarde.Name = "GbAguarde"
        Me.GbAguarde.Size = New System.Drawing.Size(592, 64)
        Me.GbAguarde.TabIndex = 397
        Me.GbAguarde.TabStop = False
        Me.GbAguarde.Text = " Aguarde...Recebendo Cartao: 2"
        Me.GbAguarde.Visible = False
        '
        'progressBarControl3
        '
        Me.progressBarControl3.Location = New System.Drawing.Point(16, 23)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(560, 30)
        Me.progressBarControl3.TabIndex = 50
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(11, 309)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(763, 104)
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
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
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
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_CartaoPg, Me.Col_NomePg, Me.Col_RGPg, Me.Col_TelefonePg, Me.Col_CaixaPg, Me.Col_DataHoraPg})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_CartaoPg, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_CartaoPg
        '
        Me.Col_CartaoPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CartaoPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CartaoPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CartaoPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CartaoPg.Caption = "Cartão (Pg)"
        Me.Col_CartaoPg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_CartaoPg.FieldName = "Cartão"
        Me.Col_CartaoPg.Name = "Col_CartaoPg"
        Me.Col_CartaoPg.OptionsColumn.AllowEdit = False
        Me.Col_CartaoPg.OptionsColumn.AllowFocus = False
        Me.Col_CartaoPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CartaoPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CartaoPg.OptionsColumn.ReadOnly = True
        Me.Col_CartaoPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_CartaoPg.OptionsFilter.AllowFilter = False
        Me.Col_CartaoPg.Visible = True
        Me.Col_CartaoPg.VisibleIndex = 0
        Me.Col_CartaoPg.Width = 85
        '
        'Col_NomePg
        '
        Me.Col_NomePg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NomePg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NomePg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePg.Caption = "Nome Cliente"
        Me.Col_NomePg.FieldName = "Nome Cliente"
        Me.Col_NomePg.Name = "Col_NomePg"
        Me.Col_NomePg.OptionsColumn.AllowEdit = False
        Me.Col_NomePg.OptionsColumn.AllowFocus = False
        Me.Col_NomePg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePg.OptionsColumn.ReadOnly = True
        Me.Col_NomePg.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomePg.OptionsFilter.AllowFilter = False
        Me.Col_NomePg.Visible = True
        Me.Col_NomePg.VisibleIndex = 1
        Me.Col_NomePg.Width = 210
        '
        'Col_RGPg
        '
        Me.Col_RGPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_RGPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_RGPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_RGPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_RGPg.Caption = "Documento"
        Me.Col_RGPg.FieldName = "RG"
        Me.Col_RGPg.Name = "Col_RGPg"
        Me.Col_RGPg.OptionsColumn.AllowEdit = False
        Me.Col_RGPg.OptionsColumn.AllowFocus = False
        Me.Col_RGPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_RGPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_RGPg.OptionsColumn.ReadOnly = True
        Me.Col_RGPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_RGPg.OptionsFilter.AllowFilter = False
        Me.Col_RGPg.Visible = True
        Me.Col_RGPg.VisibleIndex = 2
        Me.Col_RGPg.Width = 144
        '
        'Col_TelefonePg
        '
        Me.Col_TelefonePg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TelefonePg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_TelefonePg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TelefonePg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_TelefonePg.Caption = "Telefone"
        Me.Col_TelefonePg.FieldName = "Telefone"
        Me.Col_TelefonePg.Name = "Col_TelefonePg"
        Me.Col_TelefonePg.OptionsColumn.AllowEdit = False
        Me.Col_TelefonePg.OptionsColumn.AllowFocus = False
        Me.Col_TelefonePg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_TelefonePg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_TelefonePg.OptionsColumn.ReadOnly = True
        Me.Col_TelefonePg.OptionsFilter.AllowAutoFilter = False
        Me.Col_TelefonePg.OptionsFilter.AllowFilter = False
        Me.Col_TelefonePg.Visible = True
        Me.Col_TelefonePg.VisibleIndex = 3
        Me.Col_TelefonePg.Width = 131
        '
        'Col_CaixaPg
        '
        Me.Col_CaixaPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CaixaPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CaixaPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CaixaPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CaixaPg.Caption = "Caixa"
        Me.Col_CaixaPg.FieldName = "Nº Caixa"
        Me.Col_CaixaPg.Name = "Col_CaixaPg"
        Me.Col_CaixaPg.OptionsColumn.AllowEdit = False
        Me.Col_CaixaPg.OptionsColumn.AllowFocus = False
        Me.Col_CaixaPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CaixaPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CaixaPg.OptionsColumn.ReadOnly = True
        Me.Col_CaixaPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_CaixaPg.OptionsFilter.AllowFilter = False
        Me.Col_CaixaPg.Visible = True
        Me.Col_CaixaPg.VisibleIndex = 4
        Me.Col_CaixaPg.Width = 73
        '
        'Col_DataHoraPg
        '
        Me.Col_DataHoraPg.Caption = "Data/Hora"
        Me.Col_DataHoraPg.DisplayFormat.FormatString = "g"
        Me.Col_DataHoraPg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col_DataHoraPg.FieldName = "Data/Hora"
        Me.Col_DataHoraPg.Name = "Col_DataHoraPg"
        Me.Col_DataHoraPg.OptionsColumn.AllowEdit = False
        Me.Col_DataHoraPg.OptionsColumn.AllowFocus = False
        Me.Col_DataHoraPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataHoraPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataHoraPg.OptionsColumn.ReadOnly = True
        Me.Col_DataHoraPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_DataHoraPg.OptionsFilter.AllowFilter = False
        Me.Col_DataHoraPg.Visible = True
        Me.Col_DataHoraPg.VisibleIndex = 5
        Me.Col_DataHoraPg.Width = 112
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblMulheresSC)
        Me.GroupBox2.Controls.Add(Me.txtMulheresSC)
        Me.GroupBox2.Controls.Add(Me.lblMulheres)
        Me.GroupBox2.Controls.Add(Me.txtMulheres)
        Me.GroupBox2.Controls.Add(Me.lblTotal)
        Me.GroupBox2.Controls.Add(Me.txtTotalCartoes)
        Me.GroupBox2.Controls.Add(Me.lblPagos)
        Me.GroupBox2.Controls.Add(Me.txtPagos)
        Me.GroupBox2.Controls.Add(Me.lblHomensSC)
        Me.GroupBox2.Controls.Add(Me.txtHomensSC)
        Me.GroupBox2.Controls.Add(Me.lblHomens)
        Me.GroupBox2.Controls.Add(Me.txtHomens)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 429)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(761, 70)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'lblMulheresSC
        '
        Me.lblMulheresSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblMulheresSC.BackColor = System.Drawing.Color.Transparent
        Me.lblMulheresSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulheresSC.ForeColor = System.Drawing.Color.Magenta
        Me.lblMulheresSC.Location = New System.Drawing.Point(275, 19)
        Me.lblMulheresSC.Name = "lblMulheresSC"
        Me.lblMulheresSC.Size = New System.Drawing.Size(112, 16)
        Me.lblMulheresSC.TabIndex = 399
        Me.lblMulheresSC.Text = "S/ Consum."
        '
        'txtMulheresSC
        '
        Me.txtMulheresSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMulheresSC.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMulheresSC.BackColor = System.Drawing.Color.Magenta
        Me.txtMulheresSC.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtMulheresSC.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMulheresSC.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtMulheresSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMulheresSC.ForeColor = System.Drawing.Color.White
        Me.txtMulheresSC.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtMulheresSC.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtMulheresSC.Location = New System.Drawing.Point(275, 39)
        Me.txtMulheresSC.MaxLength = 50
        Me.txtMulheresSC.MostrarMensagem = True
        Me.txtMulheresSC.Name = "txtMulheresSC"
        Me.txtMulheresSC.ReadOnly = True
        Me.txtMulheresSC.Size = New System.Drawing.Size(88, 23)
        Me.txtMulheresSC.TabIndex = 2
        Me.txtMulheresSC.TabStop = False
        Me.txtMulheresSC.Text = "13"
        '
        'lblMulheres
        '
        Me.lblMulheres.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblMulheres.BackColor = System.Drawing.Color.Transparent
        Me.lblMulheres.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulheres.ForeColor = System.Drawing.Color.Magenta
        Me.lblMulheres.Location = New System.Drawing.Point(163, 19)
        Me.lblMulheres.Name = "lblMulheres"
        Me.lblMulheres.Size = New System.Drawing.Size(96, 16)
        Me.lblMulheres.TabIndex = 397
        Me.lblMulheres.Text = "Mulheres"
        '
        'txtMulheres
        '
        Me.txtMulheres.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMulheres.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMulheres.BackColor = System.Drawing.Color.Magenta
        Me.txtMulheres.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtMulheres.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMulheres.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtMulheres.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMulheres.ForeColor = System.Drawing.Color.White
        Me.txtMulheres.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtMulheres.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtMulheres.Location = New System.Drawing.Point(163, 39)
        Me.txtMulheres.MaxLength = 50
        Me.txtMulheres.MostrarMensagem = True
        Me.txtMulheres.Name = "txtMulheres"
        Me.txtMulheres.ReadOnly = True
        Me.txtMulheres.Size = New System.Drawing.Size(88, 23)
        Me.txtMulheres.TabIndex = 1
        Me.txtMulheres.TabStop = False
        Me.txtMulheres.Text = "25"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(16, 15)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblTotal.TabIndex = 395
        Me.lblTotal.Text = "Total"
        '
        'txtTotalCartoes
        '
        Me.txtTotalCartoes.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalCartoes.BackColor = System.Drawing.Color.White
        Me.txtTotalCartoes.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtTotalCartoes.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalCartoes.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtTotalCartoes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCartoes.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalCartoes.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtTotalCartoes.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtTotalCartoes.Location = New System.Drawing.Point(16, 35)
        Me.txtTotalCartoes.MaxLength = 50
        Me.txtTotalCartoes.MostrarMensagem = True
        Me.txtTotalCartoes.Name = "txtTotalCartoes"
        Me.txtTotalCartoes.ReadOnly = True
        Me.txtTotalCartoes.Size = New System.Drawing.Size(104, 23)
        Me.txtTotalCartoes.TabIndex = 0
        Me.txtTotalCartoes.TabStop = False
        Me.txtTotalCartoes.Text = "100"
        '
        'lblPagos
        '
        Me.lblPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPagos.BackColor = System.Drawing.Color.Transparent
        Me.lblPagos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagos.ForeColor = System.Drawing.Color.Navy
        Me.lblPagos.Location = New System.Drawing.Point(635, 19)
        Me.lblPagos.Name = "lblPagos"
        Me.lblPagos.Size = New System.Drawing.Size(96, 16)
        Me.lblPagos.TabIndex = 405
        Me.lblPagos.Text = "Pagos"
        '
        'txtPagos
        '
        Me.txtPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPagos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPagos.BackColor = System.Drawing.Color.White
        Me.txtPagos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtPagos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPagos.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtPagos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagos.ForeColor = System.Drawing.Color.Navy
        Me.txtPagos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtPagos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtPagos.Location = New System.Drawing.Point(635, 39)
        Me.txtPagos.MaxLength = 50
        Me.txtPagos.MostrarMensagem = True
        Me.txtPagos.Name = "txtPagos"
        Me.txtPagos.ReadOnly = True
        Me.txtPagos.Size = New System.Drawing.Size(104, 23)
        Me.txtPagos.TabIndex = 5
        Me.txtPagos.TabStop = False
        Me.txtPagos.Text = "32"
        '
        'lblHomensSC
        '
        Me.lblHomensSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblHomensSC.BackColor = System.Drawing.Color.Transparent
        Me.lblHomensSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomensSC.ForeColor = System.Drawing.Color.Navy
        Me.lblHomensSC.Location = New System.Drawing.Point(507, 19)
        Me.lblHomensSC.Name = "lblHomensSC"
        Me.lblHomensSC.Size = New System.Drawing.Size(96, 16)
        Me.lblHomensSC.TabIndex = 403
        Me.lblHomensSC.Text = "S/ Consum."
        '
        'txtHomensSC
        '
        Me.txtHomensSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHomensSC.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHomensSC.BackColor = System.Drawing.Color.Navy
        Me.txtHomensSC.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtHomensSC.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHomensSC.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtHomensSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomensSC.ForeColor = System.Drawing.Color.White
        Me.txtHomensSC.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtHomensSC.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtHomensSC.Location = New System.Drawing.Point(507, 39)
        Me.txtHomensSC.MaxLength = 50
        Me.txtHomensSC.MostrarMensagem = True
        Me.txtHomensSC.Name = "txtHomensSC"
        Me.txtHomensSC.ReadOnly = True
        Me.txtHomensSC.Size = New System.Drawing.Size(88, 23)
        Me.txtHomensSC.TabIndex = 4
        Me.txtHomensSC.TabStop = False
        Me.txtHomensSC.Text = "10"
        '
        'lblHomens
        '
        Me.lblHomens.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblHomens.BackColor = System.Drawing.Color.Transparent
        Me.lblHomens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomens.ForeColor = System.Drawing.Color.Navy
        Me.lblHomens.Location = New System.Drawing.Point(395, 19)
        Me.lblHomens.Name = "lblHomens"
        Me.lblHomens.Size = New System.Drawing.Size(96, 16)
        Me.lblHomens.TabIndex = 401
        Me.lblHomens.Text = "Homens"
        '
        'txtHomens
        '
        Me.txtHomens.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHomens.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHomens.BackColor = System.Drawing.Color.Navy
        Me.txtHomens.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtHomens.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHomens.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtHomens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomens.ForeColor = System.Drawing.Color.White
        Me.txtHomens.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtHomens.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtHomens.Location = New System.Drawing.Point(395, 39)
        Me.txtHomens.MaxLength = 50
        Me.txtHomens.MostrarMensagem = True
        Me.txtHomens.Name = "txtHomens"
        Me.txtHomens.ReadOnly = True
        Me.txtHomens.Size = New System.Drawing.Size(88, 23)
        Me.txtHomens.TabIndex = 3
        Me.txtHomens.TabStop = False
        Me.txtHomens.Text = "45"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnTodos)
        Me.GroupBox1.Controls.Add(Me.btnFiltar)
        Me.GroupBox1.Controls.Add(Me.cboCriterioBusca)
        Me.GroupBox1.Controls.Add(Me.txtDigiteAqui)
        Me.GroupBox1.Controls.Add(Me.lblCriterioBusca)
        Me.GroupBox1.Controls.Add(Me.lblDigiteAqui)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(761, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnTodos
        '
        Me.btnTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTodos.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnTodos.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnTodos.Appearance.Options.UseFont = True
        Me.btnTodos.Appearance.Options.UseForeColor = True
        Me.btnTodos.Location = New System.Drawing.Point(654, 38)
        Me.btnTodos.Name = "btnTodos"
        Me.btnTodos.Size = New System.Drawing.Size(75, 24)
        Me.btnTodos.TabIndex = 3
        Me.btnTodos.Text = "Todos"
        '
        'btnFiltar
        '
        Me.btnFiltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFiltar.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnFiltar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnFiltar.Appearance.Options.UseFont = True
        Me.btnFiltar.Appearance.Options.UseForeColor = True
        Me.btnFiltar.Location = New System.Drawing.Point(558, 38)
        Me.btnFiltar.Name = "btnFiltar"
        Me.btnFiltar.Size = New System.Drawing.Size(75, 24)
        Me.btnFiltar.TabIndex = 2
        Me.btnFiltar.Text = "Buscar"
        '
        'cboCriterioBusca
        '
        Me.cboCriterioBusca.Location = New System.Drawing.Point(16, 40)
        Me.cboCriterioBusca.MenuManager = Me.bmrMenu
        Me.cboCriterioBusca.Name = "cboCriterioBusca"
        Me.cboCriterioBusca.Properties.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboCriterioBusca.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboCriterioBusca.Properties.Appearance.Options.UseFont = True
        Me.cboCriterioBusca.Properties.Appearance.Options.UseForeColor = True
        Me.cboCriterioBusca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cboCriterioBusca.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboCriterioBusca.Properties.Items.AddRange(New Object() {"Nº Cartão", "Nome", "Telefone", "RG"})
        Me.cboCriterioBusca.Size = New System.Drawing.Size(216, 22)
        Me.cboCriterioBusca.TabIndex = 1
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuElimina, Me.btnMenuImprimirCadastrados, Me.btnMenuBloquear, Me.btnMenuTirarConsumacao, Me.btnMenuMudarConsumacao, Me.btnMenuLimite, Me.btnMenuMudarSexo, Me.btnMenuProcurarCartoesPagos, Me.btnMenuGerarCartoes, Me.btnMenuCartaoPrePago, Me.btnMenuConsultaSaldo, Me.btnMenuLancaCredito, Me.btnMenuAbaterProdutoCartao, Me.btnMenuOperacoes})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 38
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
        Me.btnMenuOperacoes.Id = 23
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuElimina), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirCadastrados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBloquear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTirarConsumacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMudarConsumacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimite), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMudarSexo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGerarCartoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcurarCartoesPagos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCartaoPrePago)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuElimina
        '
        Me.btnMenuElimina.Caption = "Eliminar"
        Me.btnMenuElimina.Id = 24
        Me.btnMenuElimina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuElimina.Name = "btnMenuElimina"
        Me.btnMenuElimina.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuImprimirCadastrados
        '
        Me.btnMenuImprimirCadastrados.Caption = "Imprimir Cadastrados"
        Me.btnMenuImprimirCadastrados.Id = 25
        Me.btnMenuImprimirCadastrados.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimirCadastrados.Name = "btnMenuImprimirCadastrados"
        Me.btnMenuImprimirCadastrados.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuBloquear
        '
        Me.btnMenuBloquear.Caption = "Bloquear"
        Me.btnMenuBloquear.Id = 26
        Me.btnMenuBloquear.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuBloquear.Name = "btnMenuBloquear"
        Me.btnMenuBloquear.ShortcutKeyDisplayString = "F5"
        '
        'btnMenuTirarConsumacao
        '
        Me.btnMenuTirarConsumacao.Caption = "Tirar Consumação"
        Me.btnMenuTirarConsumacao.Id = 27
        Me.btnMenuTirarConsumacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuTirarConsumacao.Name = "btnMenuTirarConsumacao"
        Me.btnMenuTirarConsumacao.ShortcutKeyDisplayString = "F6"
        '
        'btnMenuMudarConsumacao
        '
        Me.btnMenuMudarConsumacao.Caption = "Mudar Consumação"
        Me.btnMenuMudarConsumacao.Id = 28
        Me.btnMenuMudarConsumacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuMudarConsumacao.Name = "btnMenuMudarConsumacao"
        Me.btnMenuMudarConsumacao.ShortcutKeyDisplayString = "F8"
        '
        'btnMenuLimite
        '
        Me.btnMenuLimite.Caption = "Mudar Limite"
        Me.btnMenuLimite.Id = 29
        Me.btnMenuLimite.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuLimite.Name = "btnMenuLimite"
        Me.btnMenuLimite.ShortcutKeyDisplayString = "F9"
        '
        'btnMenuMudarSexo
        '
        Me.btnMenuMudarSexo.Caption = "Mudar Sexo"
        Me.btnMenuMudarSexo.Id = 30
        Me.btnMenuMudarSexo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuMudarSexo.Name = "btnMenuMudarSexo"
        Me.btnMenuMudarSexo.ShortcutKeyDisplayString = "F7"
        '
        'btnMenuGerarCartoes
        '
        Me.btnMenuGerarCartoes.Caption = "Gerar Cartões"
        Me.btnMenuGerarCartoes.Id = 32
        Me.btnMenuGerarCartoes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuGerarCartoes.Name = "btnMenuGerarCartoes"
        Me.btnMenuGerarCartoes.ShortcutKeyDisplayString = "F11"
        '
        'btnMenuProcurarCartoesPagos
        '
        Me.btnMenuProcurarCartoesPagos.Caption = "Procurar Cartões Pagos"
        Me.btnMenuProcurarCartoesPagos.Id = 31
        Me.btnMenuProcurarCartoesPagos.Name = "btnMenuProcurarCartoesPagos"
        Me.btnMenuProcurarCartoesPagos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuCartaoPrePago
        '
        Me.btnMenuCartaoPrePago.Caption = "Cartão Pré-Pago"
        Me.btnMenuCartaoPrePago.Id = 34
        Me.btnMenuCartaoPrePago.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLancaCredito), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAbaterProdutoCartao)})
        Me.btnMenuCartaoPrePago.Name = "btnMenuCartaoPrePago"
        '
        'btnMenuConsultaSaldo
        '
        Me.btnMenuConsultaSaldo.Caption = "Consulta Saldo"
        Me.btnMenuConsultaSaldo.Id = 35
        Me.btnMenuConsultaSaldo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.btnMenuConsultaSaldo.Name = "btnMenuConsultaSaldo"
        Me.btnMenuConsultaSaldo.ShortcutKeyDisplayString = "Crtl + I"
        '
        'btnMenuLancaCredito
        '
        Me.btnMenuLancaCredito.Caption = "Adiciona Crédito"
        Me.btnMenuLancaCredito.Id = 36
        Me.btnMenuLancaCredito.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuLancaCredito.Name = "btnMenuLancaCredito"
        Me.btnMenuLancaCredito.ShortcutKeyDisplayString = "Crtl + C"
        '
        'btnMenuAbaterProdutoCartao
        '
        Me.btnMenuAbaterProdutoCartao.Caption = "Abate Produtos (Cartões que estão na Lista)"
        Me.btnMenuAbaterProdutoCartao.Id = 37
        Me.btnMenuAbaterProdutoCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.btnMenuAbaterProdutoCartao.Name = "btnMenuAbaterProdutoCartao"
        Me.btnMenuAbaterProdutoCartao.ShortcutKeyDisplayString = "Crtl + P"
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
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'txtDigiteAqui
        '
        Me.txtDigiteAqui.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDigiteAqui.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigiteAqui.BackColor = System.Drawing.Color.White
        Me.txtDigiteAqui.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Desabilitado
        Me.txtDigiteAqui.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDigiteAqui.Foco = Controles.TextoNumerico.TipoGotFocus.Desabilitado
        Me.txtDigiteAqui.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigiteAqui.ForeColor = System.Drawing.Color.Navy
        Me.txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtDigiteAqui.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtDigiteAqui.Location = New System.Drawing.Point(256, 40)
        Me.txtDigiteAqui.MaxLength = 50
        Me.txtDigiteAqui.MostrarMensagem = True
        Me.txtDigiteAqui.Name = "txtDigiteAqui"
        Me.txtDigiteAqui.Size = New System.Drawing.Size(278, 23)
        Me.txtDigiteAqui.TabIndex = 0
        Me.txtDigiteAqui.Text = "11000"
        '
        'lblCriterioBusca
        '
        Me.lblCriterioBusca.BackColor = System.Drawing.Color.Transparent
        Me.lblCriterioBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriterioBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblCriterioBusca.Location = New System.Drawing.Point(16, 16)
        Me.lblCriterioBusca.Name = "lblCriterioBusca"
        Me.lblCriterioBusca.Size = New System.Drawing.Size(144, 16)
        Me.lblCriterioBusca.TabIndex = 394
        Me.lblCriterioBusca.Text = "Critério de Busca"
        '
        'lblDigiteAqui
        '
        Me.lblDigiteAqui.BackColor = System.Drawing.Color.Transparent
        Me.lblDigiteAqui.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigiteAqui.ForeColor = System.Drawing.Color.Navy
        Me.lblDigiteAqui.Location = New System.Drawing.Point(256, 16)
        Me.lblDigiteAqui.Name = "lblDigiteAqui"
        Me.lblDigiteAqui.Size = New System.Drawing.Size(96, 16)
        Me.lblDigiteAqui.TabIndex = 395
        Me.lblDigiteAqui.Text = "Digite aqui"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(11, 91)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(761, 204)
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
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
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCartao, Me.ColunaNomeCliente, Me.ColunaCodigoCliente, Me.ColunaConsumacao, Me.ColunaBloqueado, Me.ColunaSexo, Me.ColunaDataNascimento, Me.ColunaRG, Me.ColunaTelefone, Me.ColunaValConsumacao, Me.ColunaLimite, Me.ColunaEventoFesta, Me.Col_HoraEntrada, Me.Col_LjCliente, Me.colGuidVenda})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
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
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCartao, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCartao
        '
        Me.ColunaCartao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCartao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCartao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCartao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCartao.Caption = "Cartão"
        Me.ColunaCartao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCartao.FieldName = "Cartão"
        Me.ColunaCartao.Name = "ColunaCartao"
        Me.ColunaCartao.OptionsColumn.AllowEdit = False
        Me.ColunaCartao.OptionsColumn.AllowFocus = False
        Me.ColunaCartao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCartao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCartao.OptionsColumn.ReadOnly = True
        Me.ColunaCartao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCartao.OptionsFilter.AllowFilter = False
        Me.ColunaCartao.Visible = True
        Me.ColunaCartao.VisibleIndex = 0
        Me.ColunaCartao.Width = 53
        '
        'ColunaNomeCliente
        '
        Me.ColunaNomeCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNomeCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNomeCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeCliente.Caption = "Nome"
        Me.ColunaNomeCliente.FieldName = "Nome Cliente"
        Me.ColunaNomeCliente.Name = "ColunaNomeCliente"
        Me.ColunaNomeCliente.OptionsColumn.AllowEdit = False
        Me.ColunaNomeCliente.OptionsColumn.AllowFocus = False
        Me.ColunaNomeCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeCliente.OptionsColumn.ReadOnly = True
        Me.ColunaNomeCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeCliente.OptionsFilter.AllowFilter = False
        Me.ColunaNomeCliente.Visible = True
        Me.ColunaNomeCliente.VisibleIndex = 1
        Me.ColunaNomeCliente.Width = 110
        '
        'ColunaCodigoCliente
        '
        Me.ColunaCodigoCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.Caption = "Fidelidade"
        Me.ColunaCodigoCliente.FieldName = "Código Cliente"
        Me.ColunaCodigoCliente.Name = "ColunaCodigoCliente"
        Me.ColunaCodigoCliente.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCliente.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoCliente.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoCliente.Visible = True
        Me.ColunaCodigoCliente.VisibleIndex = 2
        Me.ColunaCodigoCliente.Width = 64
        '
        'ColunaConsumacao
        '
        Me.ColunaConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.Caption = "Cons."
        Me.ColunaConsumacao.FieldName = "Consumação"
        Me.ColunaConsumacao.Name = "ColunaConsumacao"
        Me.ColunaConsumacao.OptionsColumn.AllowEdit = False
        Me.ColunaConsumacao.OptionsColumn.AllowFocus = False
        Me.ColunaConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.ReadOnly = True
        Me.ColunaConsumacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaConsumacao.OptionsFilter.AllowFilter = False
        Me.ColunaConsumacao.Visible = True
        Me.ColunaConsumacao.VisibleIndex = 3
        Me.ColunaConsumacao.Width = 38
        '
        'ColunaBloqueado
        '
        Me.ColunaBloqueado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaBloqueado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaBloqueado.Caption = "Bloq."
        Me.ColunaBloqueado.FieldName = "Bloqueado"
        Me.ColunaBloqueado.Name = "ColunaBloqueado"
        Me.ColunaBloqueado.OptionsColumn.AllowEdit = False
        Me.ColunaBloqueado.OptionsColumn.AllowFocus = False
        Me.ColunaBloqueado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueado.OptionsColumn.ReadOnly = True
        Me.ColunaBloqueado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaBloqueado.OptionsFilter.AllowFilter = False
        Me.ColunaBloqueado.Visible = True
        Me.ColunaBloqueado.VisibleIndex = 5
        Me.ColunaBloqueado.Width = 36
        '
        'ColunaSexo
        '
        Me.ColunaSexo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.Caption = "Homem"
        Me.ColunaSexo.FieldName = "Homem"
        Me.ColunaSexo.Name = "ColunaSexo"
        Me.ColunaSexo.OptionsColumn.AllowEdit = False
        Me.ColunaSexo.OptionsColumn.AllowFocus = False
        Me.ColunaSexo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.ReadOnly = True
        Me.ColunaSexo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSexo.OptionsFilter.AllowFilter = False
        Me.ColunaSexo.Visible = True
        Me.ColunaSexo.VisibleIndex = 4
        Me.ColunaSexo.Width = 46
        '
        'ColunaDataNascimento
        '
        Me.ColunaDataNascimento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataNascimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataNascimento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataNascimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataNascimento.Caption = "Nascimento"
        Me.ColunaDataNascimento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ColunaDataNascimento.FieldName = "Nascimento"
        Me.ColunaDataNascimento.Name = "ColunaDataNascimento"
        Me.ColunaDataNascimento.OptionsColumn.AllowEdit = False
        Me.ColunaDataNascimento.OptionsColumn.AllowFocus = False
        Me.ColunaDataNascimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataNascimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataNascimento.OptionsColumn.ReadOnly = True
        Me.ColunaDataNascimento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDataNascimento.OptionsFilter.AllowFilter = False
        Me.ColunaDataNascimento.Visible = True
        Me.ColunaDataNascimento.VisibleIndex = 10
        Me.ColunaDataNascimento.Width = 67
        '
        'ColunaRG
        '
        Me.ColunaRG.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaRG.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaRG.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaRG.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaRG.Caption = "RG"
        Me.ColunaRG.FieldName = "RG"
        Me.ColunaRG.Name = "ColunaRG"
        Me.ColunaRG.OptionsColumn.AllowEdit = False
        Me.ColunaRG.OptionsColumn.AllowFocus = False
        Me.ColunaRG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.ReadOnly = True
        Me.ColunaRG.OptionsFilter.AllowAutoFilter = False
        Me.ColunaRG.OptionsFilter.AllowFilter = False
        Me.ColunaRG.Visible = True
        Me.ColunaRG.VisibleIndex = 6
        Me.ColunaRG.Width = 74
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.AllowFocus = False
        Me.ColunaTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 7
        Me.ColunaTelefone.Width = 71
        '
        'ColunaValConsumacao
        '
        Me.ColunaValConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValConsumacao.Caption = "Val. Cons"
        Me.ColunaValConsumacao.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaValConsumacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValConsumacao.FieldName = "Valor Consumação"
        Me.ColunaValConsumacao.Name = "ColunaValConsumacao"
        Me.ColunaValConsumacao.OptionsColumn.AllowEdit = False
        Me.ColunaValConsumacao.OptionsColumn.AllowFocus = False
        Me.ColunaValConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValConsumacao.OptionsColumn.ReadOnly = True
        Me.ColunaValConsumacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValConsumacao.OptionsFilter.AllowFilter = False
        Me.ColunaValConsumacao.Visible = True
        Me.ColunaValConsumacao.VisibleIndex = 8
        Me.ColunaValConsumacao.Width = 67
        '
        'ColunaLimite
        '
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
        Me.ColunaLimite.OptionsColumn.AllowFocus = False
        Me.ColunaLimite.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.ReadOnly = True
        Me.ColunaLimite.OptionsFilter.AllowAutoFilter = False
        Me.ColunaLimite.OptionsFilter.AllowFilter = False
        Me.ColunaLimite.Visible = True
        Me.ColunaLimite.VisibleIndex = 9
        Me.ColunaLimite.Width = 54
        '
        'ColunaEventoFesta
        '
        Me.ColunaEventoFesta.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEventoFesta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaEventoFesta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEventoFesta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaEventoFesta.Caption = "Evento/Festa"
        Me.ColunaEventoFesta.FieldName = "Evento"
        Me.ColunaEventoFesta.Name = "ColunaEventoFesta"
        Me.ColunaEventoFesta.OptionsColumn.AllowEdit = False
        Me.ColunaEventoFesta.OptionsColumn.AllowFocus = False
        Me.ColunaEventoFesta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEventoFesta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEventoFesta.OptionsColumn.ReadOnly = True
        Me.ColunaEventoFesta.OptionsFilter.AllowAutoFilter = False
        Me.ColunaEventoFesta.OptionsFilter.AllowFilter = False
        Me.ColunaEventoFesta.Width = 175
        '
        'Col_HoraEntrada
        '
        Me.Col_HoraEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.Col_HoraEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_HoraEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_HoraEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_HoraEntrada.Caption = "Hr Entrada"
        Me.Col_HoraEntrada.DisplayFormat.FormatString = "t"
        Me.Col_HoraEntrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col_HoraEntrada.FieldName = "Hora Entrada"
        Me.Col_HoraEntrada.Name = "Col_HoraEntrada"
        Me.Col_HoraEntrada.OptionsColumn.AllowEdit = False
        Me.Col_HoraEntrada.OptionsColumn.AllowFocus = False
        Me.Col_HoraEntrada.OptionsColumn.ReadOnly = True
        Me.Col_HoraEntrada.OptionsFilter.AllowAutoFilter = False
        Me.Col_HoraEntrada.OptionsFilter.AllowFilter = False
        Me.Col_HoraEntrada.Visible = True
        Me.Col_HoraEntrada.VisibleIndex = 11
        Me.Col_HoraEntrada.Width = 73
        '
        'Col_LjCliente
        '
        Me.Col_LjCliente.Caption = "Lj Cliente"
        Me.Col_LjCliente.FieldName = "Loja Cliente"
        Me.Col_LjCliente.Name = "Col_LjCliente"
        Me.Col_LjCliente.OptionsColumn.AllowEdit = False
        Me.Col_LjCliente.OptionsColumn.AllowFocus = False
        Me.Col_LjCliente.OptionsColumn.ReadOnly = True
        Me.Col_LjCliente.OptionsFilter.AllowAutoFilter = False
        Me.Col_LjCliente.OptionsFilter.AllowFilter = False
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTaxaEntrega)
        Me.GroupBox3.Controls.Add(Me.txtNumeroItens)
        Me.GroupBox3.Controls.Add(Me.txtTotal)
        Me.GroupBox3.Controls.Add(Me.txtServico)
        Me.GroupBox3.Controls.Add(Me.txtDesconto)
        Me.GroupBox3.Controls.Add(Me.txtSubtotal)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(176, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 100)
        Me.GroupBox3.TabIndex = 396
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Totais"
        Me.GroupBox3.Visible = False
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(104, 72)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(80, 16)
        Me.txtTaxaEntrega.TabIndex = 5
        Me.txtTaxaEntrega.Text = "Label3"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroItens
        '
        Me.txtNumeroItens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumeroItens.Location = New System.Drawing.Point(104, 48)
        Me.txtNumeroItens.Name = "txtNumeroItens"
        Me.txtNumeroItens.Size = New System.Drawing.Size(80, 16)
        Me.txtNumeroItens.TabIndex = 4
        Me.txtNumeroItens.Text = "Label1"
        Me.txtNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal
        '
        Me.txtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTotal.Location = New System.Drawing.Point(104, 24)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(80, 16)
        Me.txtTotal.TabIndex = 3
        Me.txtTotal.Text = "Label1"
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtServico
        '
        Me.txtServico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtServico.Location = New System.Drawing.Point(16, 72)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(80, 16)
        Me.txtServico.TabIndex = 2
        Me.txtServico.Text = "Label1"
        Me.txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDesconto.Location = New System.Drawing.Point(16, 48)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(80, 16)
        Me.txtDesconto.TabIndex = 1
        Me.txtDesconto.Text = "Label1"
        Me.txtDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubtotal
        '
        Me.txtSubtotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSubtotal.Location = New System.Drawing.Point(16, 24)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(80, 16)
        Me.txtSubtotal.TabIndex = 0
        Me.txtSubtotal.Text = "Label1"
        Me.txtSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000.0R
        Me.Timer1.SynchronizingObject = Me
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraOperador.Location = New System.Drawing.Point(672, 555)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(128, 19)
        Me.lblBarraOperador.TabIndex = 486
        Me.lblBarraOperador.Text = "JOAO PEREIRA"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(464, 555)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(208, 19)
        Me.LabelControl1.TabIndex = 485
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 555)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(464, 19)
        Me.lblBarraRodape.TabIndex = 484
        Me.lblBarraRodape.Text = "DEL - Cancela Cartão  |  F5 - Bloqueia Cartão  |  F6 - Tira Consumação  |  F7 - T" & _
            "roca Sexo"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'colGuidVenda
        '
        Me.colGuidVenda.Caption = "GuidVenda"
        Me.colGuidVenda.FieldName = "GuidVenda"
        Me.colGuidVenda.Name = "colGuidVenda"
        '
        'FRM_Procura_Cartoes_Portaria
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(800, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Procura_Cartoes_Portaria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procura Cartões Portaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GbAguarde.ResumeLayout(False)
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboCriterioBusca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
