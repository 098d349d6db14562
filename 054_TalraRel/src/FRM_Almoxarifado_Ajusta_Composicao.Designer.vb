<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Almoxarifado_Ajusta_Composicao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPrecoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcComposicoes As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryQuantidade As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PbNomeProduto As Global.Controles.TextoNumerico
    Friend WithEvents ColunaGuid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaComposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaProcessado As DevExpress.XtraGrid.Columns.GridColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Almoxarifado_Ajusta_Composicao))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PbNomeProduto = New Global.Controles.TextoNumerico()
        Me.gcComposicoes = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryQuantidade = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColunaAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCodigoAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPrecoAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaGuid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaProcessado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaComposto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConfirmar = New DevExpress.XtraBars.BarButtonItem()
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
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcComposicoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.PanelControl1.Controls.Add(Me.PbNomeProduto)
        Me.PanelControl1.Controls.Add(Me.gcComposicoes)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(569, 440)
        Me.PanelControl1.TabIndex = 0
        '
        'PbNomeProduto
        '
        Me.PbNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.PbNomeProduto.BackColor = System.Drawing.Color.White
        Me.PbNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Claro
        Me.PbNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.PbNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.PbNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.PbNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.NaoEspecificado
        Me.PbNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NaoEspecificada
        Me.PbNomeProduto.Location = New System.Drawing.Point(8, 11)
        Me.PbNomeProduto.MaxLength = 20
        Me.PbNomeProduto.MostrarMensagem = True
        Me.PbNomeProduto.Name = "PbNomeProduto"
        Me.PbNomeProduto.ReadOnly = True
        Me.PbNomeProduto.Size = New System.Drawing.Size(552, 38)
        Me.PbNomeProduto.TabIndex = 11
        Me.PbNomeProduto.TabStop = False
        Me.PbNomeProduto.Tag = ""
        Me.PbNomeProduto.Text = "COCA COLA LATA"
        Me.PbNomeProduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gcComposicoes
        '
        Me.gcComposicoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcComposicoes.Location = New System.Drawing.Point(8, 57)
        Me.gcComposicoes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.gcComposicoes.MainView = Me.GridView1
        Me.gcComposicoes.Name = "gcComposicoes"
        Me.gcComposicoes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryQuantidade})
        Me.gcComposicoes.Size = New System.Drawing.Size(552, 374)
        Me.gcComposicoes.TabIndex = 10
        Me.gcComposicoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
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
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaQuantidade, Me.ColunaAdicional, Me.ColunaCodigoAdicional, Me.ColunaPrecoAdicional, Me.ColunaGuid, Me.ColunaProcessado, Me.ColunaComposto})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.gcComposicoes
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaQuantidade, "{0:n2}")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaQuantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaQuantidade.Caption = "Quantidade"
        Me.ColunaQuantidade.ColumnEdit = Me.RepositoryQuantidade
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowMove = False
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 1
        Me.ColunaQuantidade.Width = 121
        '
        'RepositoryQuantidade
        '
        Me.RepositoryQuantidade.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryQuantidade.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryQuantidade.Appearance.Options.UseFont = True
        Me.RepositoryQuantidade.Appearance.Options.UseForeColor = True
        Me.RepositoryQuantidade.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryQuantidade.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryQuantidade.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryQuantidade.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryQuantidade.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryQuantidade.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryQuantidade.AppearanceFocused.Options.UseFont = True
        Me.RepositoryQuantidade.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryQuantidade.AutoHeight = False
        Me.RepositoryQuantidade.DisplayFormat.FormatString = "{0:n3}"
        Me.RepositoryQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryQuantidade.EditFormat.FormatString = "{0:n2}"
        Me.RepositoryQuantidade.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryQuantidade.Mask.EditMask = "f3"
        Me.RepositoryQuantidade.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryQuantidade.Name = "RepositoryQuantidade"
        '
        'ColunaAdicional
        '
        Me.ColunaAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAdicional.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColunaAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaAdicional.Caption = "Produto"
        Me.ColunaAdicional.FieldName = "Nome Produto"
        Me.ColunaAdicional.Name = "ColunaAdicional"
        Me.ColunaAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAdicional.OptionsColumn.AllowMove = False
        Me.ColunaAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAdicional.OptionsFilter.AllowFilter = False
        Me.ColunaAdicional.Visible = True
        Me.ColunaAdicional.VisibleIndex = 0
        Me.ColunaAdicional.Width = 365
        '
        'ColunaCodigoAdicional
        '
        Me.ColunaCodigoAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCodigoAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigoAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoAdicional.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigoAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigoAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoAdicional.Caption = "Código Adicional"
        Me.ColunaCodigoAdicional.FieldName = "Código Produto"
        Me.ColunaCodigoAdicional.Name = "ColunaCodigoAdicional"
        Me.ColunaCodigoAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoAdicional.OptionsColumn.AllowMove = False
        Me.ColunaCodigoAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoAdicional.OptionsFilter.AllowFilter = False
        '
        'ColunaPrecoAdicional
        '
        Me.ColunaPrecoAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPrecoAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseFont = True
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPrecoAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPrecoAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPrecoAdicional.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColunaPrecoAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColunaPrecoAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPrecoAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPrecoAdicional.Caption = "Preço"
        Me.ColunaPrecoAdicional.DisplayFormat.FormatString = "n2"
        Me.ColunaPrecoAdicional.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaPrecoAdicional.FieldName = "Preço Venda"
        Me.ColunaPrecoAdicional.Name = "ColunaPrecoAdicional"
        Me.ColunaPrecoAdicional.OptionsColumn.AllowEdit = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowFocus = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPrecoAdicional.OptionsColumn.AllowMove = False
        Me.ColunaPrecoAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPrecoAdicional.OptionsColumn.ReadOnly = True
        Me.ColunaPrecoAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaPrecoAdicional.OptionsFilter.AllowFilter = False
        '
        'ColunaGuid
        '
        Me.ColunaGuid.Caption = "Guid"
        Me.ColunaGuid.FieldName = "Guid"
        Me.ColunaGuid.Name = "ColunaGuid"
        Me.ColunaGuid.OptionsColumn.AllowEdit = False
        Me.ColunaGuid.OptionsColumn.AllowFocus = False
        Me.ColunaGuid.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaGuid.OptionsColumn.AllowMove = False
        Me.ColunaGuid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaGuid.OptionsColumn.ReadOnly = True
        Me.ColunaGuid.OptionsFilter.AllowAutoFilter = False
        Me.ColunaGuid.OptionsFilter.AllowFilter = False
        '
        'ColunaProcessado
        '
        Me.ColunaProcessado.Caption = "Processado"
        Me.ColunaProcessado.FieldName = "Processado"
        Me.ColunaProcessado.Name = "ColunaProcessado"
        Me.ColunaProcessado.OptionsColumn.AllowEdit = False
        Me.ColunaProcessado.OptionsColumn.AllowFocus = False
        Me.ColunaProcessado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProcessado.OptionsColumn.AllowMove = False
        Me.ColunaProcessado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProcessado.OptionsColumn.ReadOnly = True
        Me.ColunaProcessado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProcessado.OptionsFilter.AllowFilter = False
        '
        'ColunaComposto
        '
        Me.ColunaComposto.Caption = "Composto"
        Me.ColunaComposto.FieldName = "Composto"
        Me.ColunaComposto.Name = "ColunaComposto"
        Me.ColunaComposto.OptionsColumn.AllowEdit = False
        Me.ColunaComposto.OptionsColumn.AllowFocus = False
        Me.ColunaComposto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaComposto.OptionsColumn.AllowMove = False
        Me.ColunaComposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaComposto.OptionsColumn.ReadOnly = True
        Me.ColunaComposto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaComposto.OptionsFilter.AllowFilter = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCopiarProduto, Me.btnMenuCopiarLoja, Me.btnMenuConfirmar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 41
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
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfirmar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuConfirmar
        '
        Me.btnMenuConfirmar.Caption = "Confirmar"
        Me.btnMenuConfirmar.Id = 40
        Me.btnMenuConfirmar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConfirmar.Name = "btnMenuConfirmar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(586, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 504)
        Me.BarDockControl2.Size = New System.Drawing.Size(586, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 467)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(586, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 467)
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
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Caption = "Imprime &Produtos do Promoter"
        Me.btnMenuImprimeProdutos.Id = 34
        Me.btnMenuImprimeProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'btnMenuCopiarProduto
        '
        Me.btnMenuCopiarProduto.Caption = "Outro Produto"
        Me.btnMenuCopiarProduto.Id = 37
        Me.btnMenuCopiarProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCopiarProduto.Name = "btnMenuCopiarProduto"
        '
        'btnMenuCopiarLoja
        '
        Me.btnMenuCopiarLoja.Caption = "Outra Loja"
        Me.btnMenuCopiarLoja.Id = 38
        Me.btnMenuCopiarLoja.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuCopiarLoja.Name = "btnMenuCopiarLoja"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 487)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(586, 17)
        Me.lblBarraRodape.TabIndex = 498
        Me.lblBarraRodape.Text = "F2 - Confirmar   "
        '
        'FRM_Almoxarifado_Ajusta_Composicao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(586, 504)
        Me.ControlBox = False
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
        Me.Name = "FRM_Almoxarifado_Ajusta_Composicao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Composições"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gcComposicoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCopiarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
End Class
