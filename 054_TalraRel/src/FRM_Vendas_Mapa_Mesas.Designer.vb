<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Vendas_Mapa_Mesas
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Mapa_Mesas))
        Me.lblItens = New System.Windows.Forms.Label
        Me.lblTotalProdutos = New System.Windows.Forms.Label
        Me.lblTempoSemPedidos = New System.Windows.Forms.Label
        Me.lblMesasFechadas = New System.Windows.Forms.Label
        Me.lblEmAberto = New System.Windows.Forms.Label
        Me.lblTotalMesas = New System.Windows.Forms.Label
        Me.lstMapa = New System.Windows.Forms.ListView
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQtde2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaItem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHora = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTempoSemPedidos = New DevExpress.XtraEditors.LabelControl
        Me.txtTotalProdutos = New DevExpress.XtraEditors.LabelControl
        Me.txtEmAberto = New DevExpress.XtraEditors.LabelControl
        Me.txtMesasFechadas = New DevExpress.XtraEditors.LabelControl
        Me.txtTotalMesas = New DevExpress.XtraEditors.LabelControl
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuSelecionar = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuElimina = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimirCadastrados = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuBloquear = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTirarConsumacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMudarConsumacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLimite = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMudarSexo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProcurarCartoesPagos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGerarCartoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCartaoPrePago = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConsultaSaldo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLancaCredito = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAbaterProdutoCartao = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblItens
        '
        Me.lblItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItens.BackColor = System.Drawing.Color.Transparent
        Me.lblItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblItens.Location = New System.Drawing.Point(27, 195)
        Me.lblItens.Name = "lblItens"
        Me.lblItens.Size = New System.Drawing.Size(88, 16)
        Me.lblItens.TabIndex = 387
        Me.lblItens.Text = "Total de Itens"
        Me.lblItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItens.Visible = False
        '
        'lblTotalProdutos
        '
        Me.lblTotalProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalProdutos.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProdutos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalProdutos.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalProdutos.Location = New System.Drawing.Point(11, 138)
        Me.lblTotalProdutos.Name = "lblTotalProdutos"
        Me.lblTotalProdutos.Size = New System.Drawing.Size(176, 32)
        Me.lblTotalProdutos.TabIndex = 381
        Me.lblTotalProdutos.Text = "Total Produtos"
        Me.lblTotalProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTempoSemPedidos
        '
        Me.lblTempoSemPedidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempoSemPedidos.BackColor = System.Drawing.Color.Transparent
        Me.lblTempoSemPedidos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoSemPedidos.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoSemPedidos.Location = New System.Drawing.Point(11, 176)
        Me.lblTempoSemPedidos.Name = "lblTempoSemPedidos"
        Me.lblTempoSemPedidos.Size = New System.Drawing.Size(176, 32)
        Me.lblTempoSemPedidos.TabIndex = 380
        Me.lblTempoSemPedidos.Text = "Tempo s/ Pedidos"
        Me.lblTempoSemPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMesasFechadas
        '
        Me.lblMesasFechadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMesasFechadas.BackColor = System.Drawing.Color.Transparent
        Me.lblMesasFechadas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesasFechadas.ForeColor = System.Drawing.Color.Navy
        Me.lblMesasFechadas.Location = New System.Drawing.Point(11, 62)
        Me.lblMesasFechadas.Name = "lblMesasFechadas"
        Me.lblMesasFechadas.Size = New System.Drawing.Size(176, 32)
        Me.lblMesasFechadas.TabIndex = 363
        Me.lblMesasFechadas.Text = "Fechadas"
        Me.lblMesasFechadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmAberto
        '
        Me.lblEmAberto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEmAberto.BackColor = System.Drawing.Color.Transparent
        Me.lblEmAberto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmAberto.ForeColor = System.Drawing.Color.Navy
        Me.lblEmAberto.Location = New System.Drawing.Point(11, 100)
        Me.lblEmAberto.Name = "lblEmAberto"
        Me.lblEmAberto.Size = New System.Drawing.Size(168, 32)
        Me.lblEmAberto.TabIndex = 362
        Me.lblEmAberto.Text = "Em Aberto"
        Me.lblEmAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalMesas
        '
        Me.lblTotalMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalMesas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMesas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalMesas.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalMesas.Location = New System.Drawing.Point(11, 24)
        Me.lblTotalMesas.Name = "lblTotalMesas"
        Me.lblTotalMesas.Size = New System.Drawing.Size(168, 32)
        Me.lblTotalMesas.TabIndex = 360
        Me.lblTotalMesas.Text = "Total Mesas"
        Me.lblTotalMesas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMapa
        '
        Me.lstMapa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMapa.BackColor = System.Drawing.SystemColors.Info
        Me.lstMapa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMapa.LargeImageList = Me.ImageList3
        Me.lstMapa.Location = New System.Drawing.Point(11, 8)
        Me.lstMapa.Name = "lstMapa"
        Me.lstMapa.Size = New System.Drawing.Size(748, 253)
        Me.lstMapa.SmallImageList = Me.ImageList3
        Me.lstMapa.TabIndex = 0
        Me.lstMapa.UseCompatibleStateImageBehavior = False
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "")
        Me.ImageList3.Images.SetKeyName(1, "")
        Me.ImageList3.Images.SetKeyName(2, "")
        Me.ImageList3.Images.SetKeyName(3, "RecebimentoIniciado.png")
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(11, 271)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(477, 216)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQtde2, Me.ColunaQuantidade, Me.ColunaAtendente, Me.ColunaItem, Me.ColunaHora})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 114
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 223
        '
        'ColunaQtde2
        '
        Me.ColunaQtde2.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQtde2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQtde2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde2.Caption = "Quantidade"
        Me.ColunaQtde2.FieldName = "Observação"
        Me.ColunaQtde2.Name = "ColunaQtde2"
        Me.ColunaQtde2.OptionsColumn.AllowEdit = False
        Me.ColunaQtde2.OptionsColumn.AllowFocus = False
        Me.ColunaQtde2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde2.OptionsColumn.ReadOnly = True
        Me.ColunaQtde2.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQtde2.OptionsFilter.AllowFilter = False
        Me.ColunaQtde2.Visible = True
        Me.ColunaQtde2.VisibleIndex = 2
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Qtde"
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Width = 95
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Atendente"
        Me.ColunaAtendente.FieldName = "Nome Funcionário"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowFocus = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Visible = True
        Me.ColunaAtendente.VisibleIndex = 3
        Me.ColunaAtendente.Width = 148
        '
        'ColunaItem
        '
        Me.ColunaItem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.Caption = "Item"
        Me.ColunaItem.FieldName = "Contador Inteiros"
        Me.ColunaItem.Name = "ColunaItem"
        Me.ColunaItem.OptionsColumn.AllowEdit = False
        Me.ColunaItem.OptionsColumn.AllowFocus = False
        Me.ColunaItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.ReadOnly = True
        Me.ColunaItem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaItem.OptionsFilter.AllowFilter = False
        Me.ColunaItem.Visible = True
        Me.ColunaItem.VisibleIndex = 4
        Me.ColunaItem.Width = 88
        '
        'ColunaHora
        '
        Me.ColunaHora.Caption = "Data/Hora"
        Me.ColunaHora.DisplayFormat.FormatString = "G"
        Me.ColunaHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaHora.FieldName = "Data/Hora"
        Me.ColunaHora.Name = "ColunaHora"
        Me.ColunaHora.OptionsColumn.AllowEdit = False
        Me.ColunaHora.OptionsColumn.AllowFocus = False
        Me.ColunaHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.ReadOnly = True
        Me.ColunaHora.OptionsFilter.AllowAutoFilter = False
        Me.ColunaHora.OptionsFilter.AllowFilter = False
        Me.ColunaHora.Visible = True
        Me.ColunaHora.VisibleIndex = 5
        Me.ColunaHora.Width = 138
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
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.lstMapa)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(11, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 498)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtTempoSemPedidos)
        Me.GroupBox1.Controls.Add(Me.txtTotalProdutos)
        Me.GroupBox1.Controls.Add(Me.txtEmAberto)
        Me.GroupBox1.Controls.Add(Me.txtMesasFechadas)
        Me.GroupBox1.Controls.Add(Me.txtTotalMesas)
        Me.GroupBox1.Controls.Add(Me.lblMesasFechadas)
        Me.GroupBox1.Controls.Add(Me.lblTotalMesas)
        Me.GroupBox1.Controls.Add(Me.lblTotalProdutos)
        Me.GroupBox1.Controls.Add(Me.lblTempoSemPedidos)
        Me.GroupBox1.Controls.Add(Me.lblEmAberto)
        Me.GroupBox1.Controls.Add(Me.lblItens)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(500, 265)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 222)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'txtTempoSemPedidos
        '
        Me.txtTempoSemPedidos.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtTempoSemPedidos.Appearance.BackColor2 = System.Drawing.Color.Gray
        Me.txtTempoSemPedidos.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTempoSemPedidos.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTempoSemPedidos.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTempoSemPedidos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTempoSemPedidos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTempoSemPedidos.Location = New System.Drawing.Point(139, 176)
        Me.txtTempoSemPedidos.Name = "txtTempoSemPedidos"
        Me.txtTempoSemPedidos.Size = New System.Drawing.Size(112, 30)
        Me.txtTempoSemPedidos.TabIndex = 392
        Me.txtTempoSemPedidos.Text = "10:30:32"
        '
        'txtTotalProdutos
        '
        Me.txtTotalProdutos.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotalProdutos.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotalProdutos.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalProdutos.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalProdutos.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotalProdutos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalProdutos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotalProdutos.Location = New System.Drawing.Point(139, 138)
        Me.txtTotalProdutos.Name = "txtTotalProdutos"
        Me.txtTotalProdutos.Size = New System.Drawing.Size(112, 30)
        Me.txtTotalProdutos.TabIndex = 391
        Me.txtTotalProdutos.Text = "430,80"
        '
        'txtEmAberto
        '
        Me.txtEmAberto.Appearance.BackColor = System.Drawing.Color.Green
        Me.txtEmAberto.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
        Me.txtEmAberto.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtEmAberto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtEmAberto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtEmAberto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEmAberto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtEmAberto.Location = New System.Drawing.Point(139, 98)
        Me.txtEmAberto.Name = "txtEmAberto"
        Me.txtEmAberto.Size = New System.Drawing.Size(112, 30)
        Me.txtEmAberto.TabIndex = 390
        Me.txtEmAberto.Text = "150,35"
        '
        'txtMesasFechadas
        '
        Me.txtMesasFechadas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMesasFechadas.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtMesasFechadas.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtMesasFechadas.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtMesasFechadas.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtMesasFechadas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMesasFechadas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtMesasFechadas.Location = New System.Drawing.Point(139, 62)
        Me.txtMesasFechadas.Name = "txtMesasFechadas"
        Me.txtMesasFechadas.Size = New System.Drawing.Size(112, 30)
        Me.txtMesasFechadas.TabIndex = 389
        Me.txtMesasFechadas.Text = "3"
        '
        'txtTotalMesas
        '
        Me.txtTotalMesas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtTotalMesas.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtTotalMesas.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalMesas.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalMesas.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotalMesas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMesas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotalMesas.Location = New System.Drawing.Point(139, 24)
        Me.txtTotalMesas.Name = "txtTotalMesas"
        Me.txtTotalMesas.Size = New System.Drawing.Size(112, 30)
        Me.txtTotalMesas.TabIndex = 388
        Me.txtTotalMesas.Text = "10"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuElimina, Me.btnMenuImprimirCadastrados, Me.btnMenuBloquear, Me.btnMenuTirarConsumacao, Me.btnMenuMudarConsumacao, Me.btnMenuLimite, Me.btnMenuMudarSexo, Me.btnMenuProcurarCartoesPagos, Me.btnMenuGerarCartoes, Me.btnMenuCartaoPrePago, Me.btnMenuConsultaSaldo, Me.btnMenuLancaCredito, Me.btnMenuAbaterProdutoCartao, Me.btnMenuSelecionar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 39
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuSelecionar
        '
        Me.btnMenuSelecionar.Caption = "&Selecionar"
        Me.btnMenuSelecionar.Id = 38
        Me.btnMenuSelecionar.ImageIndex = 2
        Me.btnMenuSelecionar.Name = "btnMenuSelecionar"
        Me.btnMenuSelecionar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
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
        'btnMenuProcurarCartoesPagos
        '
        Me.btnMenuProcurarCartoesPagos.Caption = "Procurar Cartões Pagos"
        Me.btnMenuProcurarCartoesPagos.Id = 31
        Me.btnMenuProcurarCartoesPagos.Name = "btnMenuProcurarCartoesPagos"
        '
        'btnMenuGerarCartoes
        '
        Me.btnMenuGerarCartoes.Caption = "Gerar Cartões"
        Me.btnMenuGerarCartoes.Id = 32
        Me.btnMenuGerarCartoes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuGerarCartoes.Name = "btnMenuGerarCartoes"
        Me.btnMenuGerarCartoes.ShortcutKeyDisplayString = "F11"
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
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraOperador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraOperador.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraOperador.TabIndex = 486
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Vendas_Mapa_Mesas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Mapa_Mesas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Mapa de Mesas ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMesasFechadas As System.Windows.Forms.Label
    Friend WithEvents lblEmAberto As System.Windows.Forms.Label
    Friend WithEvents lblTotalMesas As System.Windows.Forms.Label
    Friend WithEvents lblTempoSemPedidos As System.Windows.Forms.Label
    Friend WithEvents lblTotalProdutos As System.Windows.Forms.Label
    Friend WithEvents lblItens As System.Windows.Forms.Label
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaHora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstMapa As System.Windows.Forms.ListView
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuElimina As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirCadastrados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTirarConsumacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMudarConsumacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMudarSexo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGerarCartoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcurarCartoesPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCartaoPrePago As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConsultaSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLancaCredito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAbaterProdutoCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuSelecionar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtTotalMesas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMesasFechadas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmAberto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTempoSemPedidos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalProdutos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColunaQtde2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
