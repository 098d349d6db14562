<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Recebimento_Motoqueiro
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Recebimento_Motoqueiro))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCodigo = New Controles.TextoNumerico()
        Me.txtEntregador = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_Marcar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Col_Pedido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_FormaPgto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Col_Valor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Cliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Bloqueado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_ValorOriginal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TaxaEntrega = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Desconto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_LojaCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_AcrescimoFracionado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_GuidVenda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_SubtotalCupom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_ChaveCFe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CodigoIntegracao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CodigoExterno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_PagoOnline = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtContraVale = New Controles.TextoNumerico()
        Me.lblContraVale = New System.Windows.Forms.Label()
        Me.txtTotal = New Controles.TextoNumerico()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtCortesia = New Controles.TextoNumerico()
        Me.lblCortesia = New System.Windows.Forms.Label()
        Me.txtAssinada = New Controles.TextoNumerico()
        Me.lblAssinada = New System.Windows.Forms.Label()
        Me.txtTicket = New Controles.TextoNumerico()
        Me.lblTicket = New System.Windows.Forms.Label()
        Me.txtCartao = New Controles.TextoNumerico()
        Me.lblCartao = New System.Windows.Forms.Label()
        Me.txtCheque = New Controles.TextoNumerico()
        Me.lblCheque = New System.Windows.Forms.Label()
        Me.txtDinheiro = New Controles.TextoNumerico()
        Me.lblDinheiro = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFecha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.Col_GuidNfe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.txtEntregador)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblCodigo)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Entregador"
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigo.Location = New System.Drawing.Point(64, 24)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.MostrarMensagem = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = ""
        Me.txtCodigo.Text = "127"
        '
        'txtEntregador
        '
        Me.txtEntregador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntregador.BackColor = System.Drawing.Color.White
        Me.txtEntregador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtEntregador.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEntregador.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntregador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntregador.ForeColor = System.Drawing.Color.Navy
        Me.txtEntregador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtEntregador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEntregador.Location = New System.Drawing.Point(216, 24)
        Me.txtEntregador.MaxLength = 50
        Me.txtEntregador.MostrarMensagem = True
        Me.txtEntregador.Name = "txtEntregador"
        Me.txtEntregador.ReadOnly = True
        Me.txtEntregador.Size = New System.Drawing.Size(248, 20)
        Me.txtEntregador.TabIndex = 1
        Me.txtEntregador.TabStop = False
        Me.txtEntregador.Tag = ""
        Me.txtEntregador.Text = "CARLOS PEREIRA"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(168, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 317
        Me.Label1.Text = "Nome:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigo
        '
        Me.lblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigo.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(56, 20)
        Me.lblCodigo.TabIndex = 315
        Me.lblCodigo.Text = "Código:"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 360)
        Me.PanelControl1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 72)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(480, 280)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Marcar, Me.Col_Pedido, Me.Col_FormaPgto, Me.Col_Valor, Me.Col_Cliente, Me.Col_Bloqueado, Me.Col_ValorOriginal, Me.Col_TaxaEntrega, Me.Col_Desconto, Me.Col_LojaCliente, Me.Col_AcrescimoFracionado, Me.Col_GuidVenda, Me.Col_SubtotalCupom, Me.Col_ChaveCFe, Me.Col_CodigoIntegracao, Me.Col_CodigoExterno, Me.Col_PagoOnline, Me.Col_GuidNfe})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Pedido, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Marcar
        '
        Me.Col_Marcar.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Marcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Marcar.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Marcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Marcar.Caption = "X"
        Me.Col_Marcar.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Col_Marcar.FieldName = "Marcar"
        Me.Col_Marcar.Name = "Col_Marcar"
        Me.Col_Marcar.OptionsFilter.AllowAutoFilter = False
        Me.Col_Marcar.OptionsFilter.AllowFilter = False
        Me.Col_Marcar.Visible = True
        Me.Col_Marcar.VisibleIndex = 0
        Me.Col_Marcar.Width = 37
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'Col_Pedido
        '
        Me.Col_Pedido.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Pedido.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pedido.AppearanceCell.Options.UseFont = True
        Me.Col_Pedido.AppearanceCell.Options.UseForeColor = True
        Me.Col_Pedido.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Pedido.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Pedido.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Pedido.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Pedido.Caption = "Pedido"
        Me.Col_Pedido.FieldName = "Nº Cupom Entrega"
        Me.Col_Pedido.Name = "Col_Pedido"
        Me.Col_Pedido.OptionsColumn.AllowEdit = False
        Me.Col_Pedido.OptionsColumn.AllowFocus = False
        Me.Col_Pedido.OptionsColumn.AllowMove = False
        Me.Col_Pedido.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pedido.OptionsColumn.ReadOnly = True
        Me.Col_Pedido.OptionsFilter.AllowAutoFilter = False
        Me.Col_Pedido.OptionsFilter.AllowFilter = False
        Me.Col_Pedido.Visible = True
        Me.Col_Pedido.VisibleIndex = 1
        Me.Col_Pedido.Width = 121
        '
        'Col_FormaPgto
        '
        Me.Col_FormaPgto.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Col_FormaPgto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_FormaPgto.AppearanceCell.Options.UseFont = True
        Me.Col_FormaPgto.AppearanceCell.Options.UseForeColor = True
        Me.Col_FormaPgto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_FormaPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_FormaPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_FormaPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_FormaPgto.Caption = "Forma Pagamento"
        Me.Col_FormaPgto.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.Col_FormaPgto.FieldName = "Forma Pagamento"
        Me.Col_FormaPgto.Name = "Col_FormaPgto"
        Me.Col_FormaPgto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_FormaPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_FormaPgto.OptionsFilter.AllowAutoFilter = False
        Me.Col_FormaPgto.OptionsFilter.AllowFilter = False
        Me.Col_FormaPgto.Visible = True
        Me.Col_FormaPgto.VisibleIndex = 2
        Me.Col_FormaPgto.Width = 195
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
        'Col_Valor
        '
        Me.Col_Valor.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Valor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Valor.AppearanceCell.Options.UseFont = True
        Me.Col_Valor.AppearanceCell.Options.UseForeColor = True
        Me.Col_Valor.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.Caption = "Valor"
        Me.Col_Valor.DisplayFormat.FormatString = "n2"
        Me.Col_Valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Valor.FieldName = "Subtotal"
        Me.Col_Valor.Name = "Col_Valor"
        Me.Col_Valor.OptionsColumn.AllowEdit = False
        Me.Col_Valor.OptionsColumn.AllowFocus = False
        Me.Col_Valor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Valor.OptionsColumn.ReadOnly = True
        Me.Col_Valor.OptionsFilter.AllowAutoFilter = False
        Me.Col_Valor.OptionsFilter.AllowFilter = False
        Me.Col_Valor.Visible = True
        Me.Col_Valor.VisibleIndex = 3
        Me.Col_Valor.Width = 125
        '
        'Col_Cliente
        '
        Me.Col_Cliente.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Cliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cliente.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Cliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cliente.Caption = "Cliente"
        Me.Col_Cliente.FieldName = "Código Cliente"
        Me.Col_Cliente.Name = "Col_Cliente"
        Me.Col_Cliente.OptionsColumn.AllowEdit = False
        Me.Col_Cliente.OptionsColumn.ReadOnly = True
        Me.Col_Cliente.OptionsFilter.AllowAutoFilter = False
        Me.Col_Cliente.OptionsFilter.AllowFilter = False
        Me.Col_Cliente.Width = 56
        '
        'Col_Bloqueado
        '
        Me.Col_Bloqueado.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Bloqueado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Bloqueado.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Bloqueado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Bloqueado.Caption = "Bloqueado"
        Me.Col_Bloqueado.FieldName = "Não Aceitar Pendura"
        Me.Col_Bloqueado.Name = "Col_Bloqueado"
        Me.Col_Bloqueado.OptionsColumn.AllowEdit = False
        Me.Col_Bloqueado.OptionsColumn.ReadOnly = True
        Me.Col_Bloqueado.OptionsFilter.AllowAutoFilter = False
        Me.Col_Bloqueado.OptionsFilter.AllowFilter = False
        Me.Col_Bloqueado.Width = 67
        '
        'Col_ValorOriginal
        '
        Me.Col_ValorOriginal.AppearanceCell.Options.UseTextOptions = True
        Me.Col_ValorOriginal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorOriginal.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_ValorOriginal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorOriginal.Caption = "Valor Original"
        Me.Col_ValorOriginal.DisplayFormat.FormatString = "n2"
        Me.Col_ValorOriginal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_ValorOriginal.FieldName = "Valor Original"
        Me.Col_ValorOriginal.Name = "Col_ValorOriginal"
        Me.Col_ValorOriginal.OptionsColumn.AllowEdit = False
        Me.Col_ValorOriginal.OptionsColumn.ReadOnly = True
        Me.Col_ValorOriginal.OptionsFilter.AllowAutoFilter = False
        Me.Col_ValorOriginal.OptionsFilter.AllowFilter = False
        '
        'Col_TaxaEntrega
        '
        Me.Col_TaxaEntrega.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TaxaEntrega.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_TaxaEntrega.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TaxaEntrega.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_TaxaEntrega.Caption = "Taxa Entrega"
        Me.Col_TaxaEntrega.DisplayFormat.FormatString = "n2"
        Me.Col_TaxaEntrega.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_TaxaEntrega.FieldName = "Taxa Entrega"
        Me.Col_TaxaEntrega.Name = "Col_TaxaEntrega"
        Me.Col_TaxaEntrega.OptionsColumn.AllowEdit = False
        Me.Col_TaxaEntrega.OptionsColumn.ReadOnly = True
        Me.Col_TaxaEntrega.OptionsFilter.AllowAutoFilter = False
        Me.Col_TaxaEntrega.OptionsFilter.AllowFilter = False
        '
        'Col_Desconto
        '
        Me.Col_Desconto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Desconto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Desconto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Desconto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Desconto.Caption = "Desconto"
        Me.Col_Desconto.FieldName = "Desconto"
        Me.Col_Desconto.Name = "Col_Desconto"
        Me.Col_Desconto.OptionsColumn.AllowEdit = False
        Me.Col_Desconto.OptionsColumn.ReadOnly = True
        Me.Col_Desconto.OptionsFilter.AllowAutoFilter = False
        Me.Col_Desconto.OptionsFilter.AllowFilter = False
        '
        'Col_LojaCliente
        '
        Me.Col_LojaCliente.Caption = "Loja Cliente"
        Me.Col_LojaCliente.FieldName = "Loja Cliente"
        Me.Col_LojaCliente.Name = "Col_LojaCliente"
        Me.Col_LojaCliente.OptionsColumn.AllowEdit = False
        Me.Col_LojaCliente.OptionsColumn.AllowFocus = False
        Me.Col_LojaCliente.OptionsColumn.ReadOnly = True
        Me.Col_LojaCliente.OptionsFilter.AllowAutoFilter = False
        Me.Col_LojaCliente.OptionsFilter.AllowFilter = False
        '
        'Col_AcrescimoFracionado
        '
        Me.Col_AcrescimoFracionado.Caption = "AcrescimoFracionado"
        Me.Col_AcrescimoFracionado.FieldName = "acrescimoFracionado"
        Me.Col_AcrescimoFracionado.Name = "Col_AcrescimoFracionado"
        Me.Col_AcrescimoFracionado.OptionsColumn.AllowEdit = False
        Me.Col_AcrescimoFracionado.OptionsColumn.AllowFocus = False
        Me.Col_AcrescimoFracionado.OptionsColumn.ReadOnly = True
        Me.Col_AcrescimoFracionado.OptionsFilter.AllowAutoFilter = False
        Me.Col_AcrescimoFracionado.OptionsFilter.AllowFilter = False
        '
        'Col_GuidVenda
        '
        Me.Col_GuidVenda.Caption = "GuidVenda"
        Me.Col_GuidVenda.FieldName = "GuidVenda"
        Me.Col_GuidVenda.Name = "Col_GuidVenda"
        '
        'Col_SubtotalCupom
        '
        Me.Col_SubtotalCupom.Caption = "SubtotalCupom"
        Me.Col_SubtotalCupom.FieldName = "SubtotalCupom"
        Me.Col_SubtotalCupom.Name = "Col_SubtotalCupom"
        '
        'Col_ChaveCFe
        '
        Me.Col_ChaveCFe.Caption = "ChaveCFe"
        Me.Col_ChaveCFe.FieldName = "ChaveCFe"
        Me.Col_ChaveCFe.Name = "Col_ChaveCFe"
        '
        'Col_CodigoIntegracao
        '
        Me.Col_CodigoIntegracao.Caption = "CodigoIntegracao"
        Me.Col_CodigoIntegracao.FieldName = "CodigoIntegracao"
        Me.Col_CodigoIntegracao.Name = "Col_CodigoIntegracao"
        '
        'Col_CodigoExterno
        '
        Me.Col_CodigoExterno.Caption = "CodigoExterno"
        Me.Col_CodigoExterno.FieldName = "CodigoExterno"
        Me.Col_CodigoExterno.Name = "Col_CodigoExterno"
        '
        'Col_PagoOnline
        '
        Me.Col_PagoOnline.Caption = "PagoOnline"
        Me.Col_PagoOnline.FieldName = "PagoOnline"
        Me.Col_PagoOnline.Name = "Col_PagoOnline"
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
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtContraVale)
        Me.GroupBox2.Controls.Add(Me.lblContraVale)
        Me.GroupBox2.Controls.Add(Me.txtTotal)
        Me.GroupBox2.Controls.Add(Me.lblTotal)
        Me.GroupBox2.Controls.Add(Me.txtCortesia)
        Me.GroupBox2.Controls.Add(Me.lblCortesia)
        Me.GroupBox2.Controls.Add(Me.txtAssinada)
        Me.GroupBox2.Controls.Add(Me.lblAssinada)
        Me.GroupBox2.Controls.Add(Me.txtTicket)
        Me.GroupBox2.Controls.Add(Me.lblTicket)
        Me.GroupBox2.Controls.Add(Me.txtCartao)
        Me.GroupBox2.Controls.Add(Me.lblCartao)
        Me.GroupBox2.Controls.Add(Me.txtCheque)
        Me.GroupBox2.Controls.Add(Me.lblCheque)
        Me.GroupBox2.Controls.Add(Me.txtDinheiro)
        Me.GroupBox2.Controls.Add(Me.lblDinheiro)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 280)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Totais"
        '
        'txtContraVale
        '
        Me.txtContraVale.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContraVale.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtContraVale.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtContraVale.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContraVale.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtContraVale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraVale.ForeColor = System.Drawing.Color.Lavender
        Me.txtContraVale.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtContraVale.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContraVale.Location = New System.Drawing.Point(104, 152)
        Me.txtContraVale.MaxLength = 13
        Me.txtContraVale.MostrarMensagem = True
        Me.txtContraVale.Name = "txtContraVale"
        Me.txtContraVale.ReadOnly = True
        Me.txtContraVale.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtContraVale.Size = New System.Drawing.Size(96, 20)
        Me.txtContraVale.TabIndex = 463
        Me.txtContraVale.TabStop = False
        Me.txtContraVale.Tag = "OBRIGATORIO"
        Me.txtContraVale.Text = "10,00"
        '
        'lblContraVale
        '
        Me.lblContraVale.BackColor = System.Drawing.Color.Transparent
        Me.lblContraVale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContraVale.ForeColor = System.Drawing.Color.Navy
        Me.lblContraVale.Location = New System.Drawing.Point(12, 152)
        Me.lblContraVale.Name = "lblContraVale"
        Me.lblContraVale.Size = New System.Drawing.Size(84, 20)
        Me.lblContraVale.TabIndex = 462
        Me.lblContraVale.Text = "CONTRA VALE"
        Me.lblContraVale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal
        '
        Me.txtTotal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotal.BackColor = System.Drawing.Color.IndianRed
        Me.txtTotal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTotal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotal.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.Lavender
        Me.txtTotal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTotal.Location = New System.Drawing.Point(104, 248)
        Me.txtTotal.MaxLength = 13
        Me.txtTotal.MostrarMensagem = True
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotal.Size = New System.Drawing.Size(96, 20)
        Me.txtTotal.TabIndex = 461
        Me.txtTotal.TabStop = False
        Me.txtTotal.Tag = "OBRIGATORIO"
        Me.txtTotal.Text = "70,00"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.IndianRed
        Me.lblTotal.Location = New System.Drawing.Point(12, 248)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(72, 20)
        Me.lblTotal.TabIndex = 460
        Me.lblTotal.Text = "TOTAL"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCortesia
        '
        Me.txtCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCortesia.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCortesia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCortesia.ForeColor = System.Drawing.Color.Lavender
        Me.txtCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCortesia.Location = New System.Drawing.Point(104, 216)
        Me.txtCortesia.MaxLength = 13
        Me.txtCortesia.MostrarMensagem = True
        Me.txtCortesia.Name = "txtCortesia"
        Me.txtCortesia.ReadOnly = True
        Me.txtCortesia.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCortesia.Size = New System.Drawing.Size(96, 20)
        Me.txtCortesia.TabIndex = 459
        Me.txtCortesia.TabStop = False
        Me.txtCortesia.Tag = "OBRIGATORIO"
        Me.txtCortesia.Text = "10,00"
        '
        'lblCortesia
        '
        Me.lblCortesia.BackColor = System.Drawing.Color.Transparent
        Me.lblCortesia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCortesia.ForeColor = System.Drawing.Color.Navy
        Me.lblCortesia.Location = New System.Drawing.Point(12, 216)
        Me.lblCortesia.Name = "lblCortesia"
        Me.lblCortesia.Size = New System.Drawing.Size(72, 20)
        Me.lblCortesia.TabIndex = 458
        Me.lblCortesia.Text = "CORTESIA"
        Me.lblCortesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAssinada
        '
        Me.txtAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinada.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtAssinada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtAssinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssinada.ForeColor = System.Drawing.Color.Lavender
        Me.txtAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAssinada.Location = New System.Drawing.Point(104, 184)
        Me.txtAssinada.MaxLength = 13
        Me.txtAssinada.MostrarMensagem = True
        Me.txtAssinada.Name = "txtAssinada"
        Me.txtAssinada.ReadOnly = True
        Me.txtAssinada.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAssinada.Size = New System.Drawing.Size(96, 20)
        Me.txtAssinada.TabIndex = 457
        Me.txtAssinada.TabStop = False
        Me.txtAssinada.Tag = "OBRIGATORIO"
        Me.txtAssinada.Text = "10,00"
        '
        'lblAssinada
        '
        Me.lblAssinada.BackColor = System.Drawing.Color.Transparent
        Me.lblAssinada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssinada.ForeColor = System.Drawing.Color.Navy
        Me.lblAssinada.Location = New System.Drawing.Point(12, 184)
        Me.lblAssinada.Name = "lblAssinada"
        Me.lblAssinada.Size = New System.Drawing.Size(72, 20)
        Me.lblAssinada.TabIndex = 456
        Me.lblAssinada.Text = "ASSINADA"
        Me.lblAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTicket
        '
        Me.txtTicket.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTicket.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTicket.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTicket.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTicket.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.ForeColor = System.Drawing.Color.Lavender
        Me.txtTicket.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTicket.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTicket.Location = New System.Drawing.Point(104, 120)
        Me.txtTicket.MaxLength = 13
        Me.txtTicket.MostrarMensagem = True
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.ReadOnly = True
        Me.txtTicket.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTicket.Size = New System.Drawing.Size(96, 20)
        Me.txtTicket.TabIndex = 455
        Me.txtTicket.TabStop = False
        Me.txtTicket.Tag = "OBRIGATORIO"
        Me.txtTicket.Text = "10,00"
        '
        'lblTicket
        '
        Me.lblTicket.BackColor = System.Drawing.Color.Transparent
        Me.lblTicket.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.Color.Navy
        Me.lblTicket.Location = New System.Drawing.Point(12, 120)
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.Size = New System.Drawing.Size(72, 20)
        Me.lblTicket.TabIndex = 454
        Me.lblTicket.Text = "TICKET"
        Me.lblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartao
        '
        Me.txtCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCartao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.ForeColor = System.Drawing.Color.Lavender
        Me.txtCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCartao.Location = New System.Drawing.Point(104, 88)
        Me.txtCartao.MaxLength = 13
        Me.txtCartao.MostrarMensagem = True
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.ReadOnly = True
        Me.txtCartao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCartao.Size = New System.Drawing.Size(96, 20)
        Me.txtCartao.TabIndex = 453
        Me.txtCartao.TabStop = False
        Me.txtCartao.Tag = "OBRIGATORIO"
        Me.txtCartao.Text = "10,00"
        '
        'lblCartao
        '
        Me.lblCartao.BackColor = System.Drawing.Color.Transparent
        Me.lblCartao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.ForeColor = System.Drawing.Color.Navy
        Me.lblCartao.Location = New System.Drawing.Point(12, 88)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Size = New System.Drawing.Size(72, 20)
        Me.lblCartao.TabIndex = 452
        Me.lblCartao.Text = "CARTAO"
        Me.lblCartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Lavender
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCheque.Location = New System.Drawing.Point(104, 56)
        Me.txtCheque.MaxLength = 13
        Me.txtCheque.MostrarMensagem = True
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.ReadOnly = True
        Me.txtCheque.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCheque.Size = New System.Drawing.Size(96, 20)
        Me.txtCheque.TabIndex = 451
        Me.txtCheque.TabStop = False
        Me.txtCheque.Tag = "OBRIGATORIO"
        Me.txtCheque.Text = "10,00"
        '
        'lblCheque
        '
        Me.lblCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque.ForeColor = System.Drawing.Color.Navy
        Me.lblCheque.Location = New System.Drawing.Point(12, 56)
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Size = New System.Drawing.Size(72, 20)
        Me.lblCheque.TabIndex = 450
        Me.lblCheque.Text = "CHEQUE"
        Me.lblCheque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDinheiro
        '
        Me.txtDinheiro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDinheiro.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtDinheiro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDinheiro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDinheiro.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDinheiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDinheiro.ForeColor = System.Drawing.Color.Lavender
        Me.txtDinheiro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtDinheiro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDinheiro.Location = New System.Drawing.Point(104, 24)
        Me.txtDinheiro.MaxLength = 13
        Me.txtDinheiro.MostrarMensagem = True
        Me.txtDinheiro.Name = "txtDinheiro"
        Me.txtDinheiro.ReadOnly = True
        Me.txtDinheiro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDinheiro.Size = New System.Drawing.Size(96, 20)
        Me.txtDinheiro.TabIndex = 449
        Me.txtDinheiro.TabStop = False
        Me.txtDinheiro.Tag = "OBRIGATORIO"
        Me.txtDinheiro.Text = "10,00"
        '
        'lblDinheiro
        '
        Me.lblDinheiro.BackColor = System.Drawing.Color.Transparent
        Me.lblDinheiro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDinheiro.ForeColor = System.Drawing.Color.Navy
        Me.lblDinheiro.Location = New System.Drawing.Point(12, 24)
        Me.lblDinheiro.Name = "lblDinheiro"
        Me.lblDinheiro.Size = New System.Drawing.Size(72, 20)
        Me.lblDinheiro.TabIndex = 448
        Me.lblDinheiro.Text = "DINHEIRO"
        Me.lblDinheiro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox2)
        Me.PanelControl2.Location = New System.Drawing.Point(513, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 296)
        Me.PanelControl2.TabIndex = 308
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 405)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(754, 19)
        Me.lblBarraRodape.TabIndex = 483
        Me.lblBarraRodape.Text = "  F2 - Recebe  |  F3 - Limpa Entregador"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnFim, Me.btnMenuLimpa, Me.btnMenuFecha})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFecha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpa)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image = CType(resources.GetObject("btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image"), System.Drawing.Image)
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Options.UseImage = True
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(153, 187, 234)
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuFecha
        '
        Me.btnMenuFecha.Caption = "Recebe"
        Me.btnMenuFecha.Id = 21
        Me.btnMenuFecha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuFecha.Name = "btnMenuFecha"
        Me.btnMenuFecha.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuLimpa
        '
        Me.btnMenuLimpa.Caption = "Limpa Entregador"
        Me.btnMenuLimpa.Id = 20
        Me.btnMenuLimpa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuLimpa.Name = "btnMenuLimpa"
        Me.btnMenuLimpa.ShortcutKeyDisplayString = "F3"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(754, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 424)
        Me.BarDockControl2.Size = New System.Drawing.Size(754, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 387)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(754, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 387)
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
        'Col_GuidNfe
        '
        Me.Col_GuidNfe.Caption = "GridColumn1"
        Me.Col_GuidNfe.FieldName = "GuidNFe"
        Me.Col_GuidNfe.Name = "Col_GuidNfe"
        '
        'FRM_Recebimento_Motoqueiro
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(754, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Recebimento_Motoqueiro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Recebimento por Entregador ::"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Col_Pedido As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Valor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_FormaPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Cliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Bloqueado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Marcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorOriginal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TaxaEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Desconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEntregador As Controles.TextoNumerico
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDinheiro As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDinheiro As Controles.TextoNumerico
    Friend WithEvents txtCheque As Controles.TextoNumerico
    Friend WithEvents lblCheque As System.Windows.Forms.Label
    Friend WithEvents txtCartao As Controles.TextoNumerico
    Friend WithEvents lblCartao As System.Windows.Forms.Label
    Friend WithEvents txtTicket As Controles.TextoNumerico
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents txtAssinada As Controles.TextoNumerico
    Friend WithEvents lblAssinada As System.Windows.Forms.Label
    Friend WithEvents txtCortesia As Controles.TextoNumerico
    Friend WithEvents lblCortesia As System.Windows.Forms.Label
    Friend WithEvents txtTotal As Controles.TextoNumerico
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtContraVale As Controles.TextoNumerico
    Friend WithEvents lblContraVale As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Col_LojaCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuLimpa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFecha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Col_AcrescimoFracionado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_GuidVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ChaveCFe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CodigoIntegracao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CodigoExterno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_PagoOnline As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_GuidNfe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_SubtotalCupom As DevExpress.XtraGrid.Columns.GridColumn
End Class
