Partial Class FRM_Envio_Email
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl26 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl27 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl28 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl30 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PbMenuRelatórios_Comparativo_Vendas_Promo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Crescimento_Anual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Lucro_Promocional As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Listagem_inventário As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuEnviarEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcarEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarFuncionario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcarFuncionario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuLimpaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMarcado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColunaNomeFantasia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAssunto As Stimulsoft.Controls.StiTextBox
    Friend WithEvents txtRemetente As Stimulsoft.Controls.StiTextBox
    Friend WithEvents ColMarcar2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFuncionario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColAdministrativo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComercial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTecnico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEmpresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodEmpresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rtxtCorpoEmail As System.Windows.Forms.RichTextBox
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMascara As Stimulsoft.Controls.StiTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Envio_Email))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaMarcado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeFantasia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtMascara = New Stimulsoft.Controls.StiTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAssunto = New Stimulsoft.Controls.StiTextBox
        Me.txtRemetente = New Stimulsoft.Controls.StiTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rtxtCorpoEmail = New System.Windows.Forms.RichTextBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCodEmpresa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEmpresa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMarcar2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColFuncionario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAdministrativo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColComercial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTecnico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuEnviarEmail = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcarEmpresa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesmarcarEmpresa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcarFuncionario = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesmarcarFuncionario = New DevExpress.XtraBars.BarButtonItem
        Me.MenuLimpaTxt = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl26 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl27 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl28 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl30 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Crescimento_Anual = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Lucro_Promocional = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Listagem_inventário = New DevExpress.XtraBars.BarButtonItem
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(11, 10)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(429, 304)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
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
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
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
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseFont = True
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
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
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
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaMarcado, Me.ColunaCodigo, Me.ColunaNomeFantasia, Me.ColEstado})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Revendas"
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "Style3D"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColEstado, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaNomeFantasia, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaMarcado
        '
        Me.ColunaMarcado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarcado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMarcado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMarcado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMarcado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarcado.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMarcado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMarcado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMarcado.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColunaMarcado.FieldName = "Marcar"
        Me.ColunaMarcado.Name = "ColunaMarcado"
        Me.ColunaMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColunaMarcado.Visible = True
        Me.ColunaMarcado.VisibleIndex = 0
        Me.ColunaMarcado.Width = 43
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCheckEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Codigo"
        Me.ColunaCodigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigo.FieldName = "Código Empresa"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowMove = False
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColunaCodigo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 1
        Me.ColunaCodigo.Width = 97
        '
        'ColunaNomeFantasia
        '
        Me.ColunaNomeFantasia.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNomeFantasia.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNomeFantasia.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNomeFantasia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeFantasia.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNomeFantasia.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNomeFantasia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNomeFantasia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeFantasia.Caption = "Nome Fantasia"
        Me.ColunaNomeFantasia.FieldName = "Nome Fantasia"
        Me.ColunaNomeFantasia.Name = "ColunaNomeFantasia"
        Me.ColunaNomeFantasia.OptionsColumn.AllowEdit = False
        Me.ColunaNomeFantasia.OptionsColumn.AllowFocus = False
        Me.ColunaNomeFantasia.OptionsColumn.AllowMove = False
        Me.ColunaNomeFantasia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeFantasia.OptionsColumn.ReadOnly = True
        Me.ColunaNomeFantasia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColunaNomeFantasia.Visible = True
        Me.ColunaNomeFantasia.VisibleIndex = 2
        Me.ColunaNomeFantasia.Width = 320
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstado.Caption = "Estado"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColEstado.Visible = True
        Me.ColEstado.VisibleIndex = 3
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtMascara)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtAssunto)
        Me.Panel1.Controls.Add(Me.txtRemetente)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Controls.Add(Me.lblEndereco)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 652)
        Me.Panel1.TabIndex = 0
        '
        'txtMascara
        '
        Me.txtMascara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMascara.BackColor = System.Drawing.Color.White
        Me.txtMascara.ForeColor = System.Drawing.Color.Navy
        Me.txtMascara.Location = New System.Drawing.Point(526, 328)
        Me.txtMascara.MaxLength = 100
        Me.txtMascara.Name = "txtMascara"
        Me.txtMascara.Size = New System.Drawing.Size(444, 20)
        Me.txtMascara.TabIndex = 3
        Me.txtMascara.Text = "Comercial Empresa"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(455, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 452
        Me.Label2.Text = "Masacara:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAssunto
        '
        Me.txtAssunto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAssunto.BackColor = System.Drawing.Color.White
        Me.txtAssunto.ForeColor = System.Drawing.Color.Navy
        Me.txtAssunto.Location = New System.Drawing.Point(72, 360)
        Me.txtAssunto.MaxLength = 100
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(898, 20)
        Me.txtAssunto.TabIndex = 4
        Me.txtAssunto.Text = "Pendencias Financeiras !!!"
        '
        'txtRemetente
        '
        Me.txtRemetente.BackColor = System.Drawing.Color.White
        Me.txtRemetente.ForeColor = System.Drawing.Color.Navy
        Me.txtRemetente.Location = New System.Drawing.Point(72, 328)
        Me.txtRemetente.MaxLength = 100
        Me.txtRemetente.Name = "txtRemetente"
        Me.txtRemetente.Size = New System.Drawing.Size(368, 20)
        Me.txtRemetente.TabIndex = 2
        Me.txtRemetente.Text = "comercial@empresa.example"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rtxtCorpoEmail)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(11, 391)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(961, 250)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'rtxtCorpoEmail
        '
        Me.rtxtCorpoEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtCorpoEmail.BackColor = System.Drawing.Color.White
        Me.rtxtCorpoEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxtCorpoEmail.ForeColor = System.Drawing.Color.Navy
        Me.rtxtCorpoEmail.Location = New System.Drawing.Point(1, 7)
        Me.rtxtCorpoEmail.Name = "rtxtCorpoEmail"
        Me.rtxtCorpoEmail.Size = New System.Drawing.Size(958, 241)
        Me.rtxtCorpoEmail.TabIndex = 0
        Me.rtxtCorpoEmail.Text = "[Corpo do Email]..."
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(451, 10)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2, Me.RepositoryItemCheckEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(520, 304)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView4})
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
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
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCodEmpresa, Me.ColEmpresa, Me.ColMarcar2, Me.ColFuncionario, Me.ColEmail, Me.ColAdministrativo, Me.ColComercial, Me.ColTecnico})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Funcionarios"
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "Style3D"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColEmpresa, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFuncionario, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCodEmpresa
        '
        Me.ColCodEmpresa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodEmpresa.AppearanceCell.Options.UseForeColor = True
        Me.ColCodEmpresa.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodEmpresa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodEmpresa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodEmpresa.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodEmpresa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodEmpresa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodEmpresa.Caption = "Codigo Empresa"
        Me.ColCodEmpresa.FieldName = "Código Empresa"
        Me.ColCodEmpresa.Name = "ColCodEmpresa"
        Me.ColCodEmpresa.OptionsColumn.AllowEdit = False
        Me.ColCodEmpresa.OptionsColumn.AllowFocus = False
        Me.ColCodEmpresa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodEmpresa.OptionsColumn.ReadOnly = True
        Me.ColCodEmpresa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        '
        'ColEmpresa
        '
        Me.ColEmpresa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpresa.AppearanceCell.Options.UseForeColor = True
        Me.ColEmpresa.AppearanceCell.Options.UseTextOptions = True
        Me.ColEmpresa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmpresa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpresa.AppearanceHeader.Options.UseForeColor = True
        Me.ColEmpresa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEmpresa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmpresa.Caption = "Empresa"
        Me.ColEmpresa.FieldName = "Nome Fantasia"
        Me.ColEmpresa.Name = "ColEmpresa"
        Me.ColEmpresa.OptionsColumn.AllowEdit = False
        Me.ColEmpresa.OptionsColumn.AllowFocus = False
        Me.ColEmpresa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmpresa.OptionsColumn.ReadOnly = True
        Me.ColEmpresa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColEmpresa.Visible = True
        Me.ColEmpresa.VisibleIndex = 0
        '
        'ColMarcar2
        '
        Me.ColMarcar2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar2.AppearanceCell.Options.UseForeColor = True
        Me.ColMarcar2.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar2.AppearanceHeader.Options.UseForeColor = True
        Me.ColMarcar2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar2.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.ColMarcar2.FieldName = "Marcar"
        Me.ColMarcar2.Name = "ColMarcar2"
        Me.ColMarcar2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColMarcar2.Visible = True
        Me.ColMarcar2.VisibleIndex = 0
        Me.ColMarcar2.Width = 39
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'ColFuncionario
        '
        Me.ColFuncionario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFuncionario.AppearanceCell.Options.UseForeColor = True
        Me.ColFuncionario.AppearanceCell.Options.UseTextOptions = True
        Me.ColFuncionario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFuncionario.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFuncionario.AppearanceHeader.Options.UseForeColor = True
        Me.ColFuncionario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFuncionario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFuncionario.Caption = "Funcionario"
        Me.ColFuncionario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColFuncionario.FieldName = "Nome Funcionário"
        Me.ColFuncionario.Name = "ColFuncionario"
        Me.ColFuncionario.OptionsColumn.AllowEdit = False
        Me.ColFuncionario.OptionsColumn.AllowFocus = False
        Me.ColFuncionario.OptionsColumn.AllowMove = False
        Me.ColFuncionario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFuncionario.OptionsColumn.ReadOnly = True
        Me.ColFuncionario.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColFuncionario.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColFuncionario.Visible = True
        Me.ColFuncionario.VisibleIndex = 1
        Me.ColFuncionario.Width = 95
        '
        'ColEmail
        '
        Me.ColEmail.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEmail.AppearanceCell.Options.UseForeColor = True
        Me.ColEmail.AppearanceCell.Options.UseTextOptions = True
        Me.ColEmail.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmail.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEmail.AppearanceHeader.Options.UseForeColor = True
        Me.ColEmail.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEmail.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmail.Caption = "Email"
        Me.ColEmail.FieldName = "Email"
        Me.ColEmail.Name = "ColEmail"
        Me.ColEmail.OptionsColumn.AllowEdit = False
        Me.ColEmail.OptionsColumn.AllowFocus = False
        Me.ColEmail.OptionsColumn.AllowMove = False
        Me.ColEmail.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmail.OptionsColumn.ReadOnly = True
        Me.ColEmail.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColEmail.Visible = True
        Me.ColEmail.VisibleIndex = 2
        Me.ColEmail.Width = 223
        '
        'ColAdministrativo
        '
        Me.ColAdministrativo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAdministrativo.AppearanceCell.Options.UseForeColor = True
        Me.ColAdministrativo.AppearanceCell.Options.UseTextOptions = True
        Me.ColAdministrativo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAdministrativo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAdministrativo.AppearanceHeader.Options.UseForeColor = True
        Me.ColAdministrativo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAdministrativo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAdministrativo.Caption = "Adm"
        Me.ColAdministrativo.FieldName = "Administrativo"
        Me.ColAdministrativo.Name = "ColAdministrativo"
        Me.ColAdministrativo.OptionsColumn.AllowEdit = False
        Me.ColAdministrativo.OptionsColumn.AllowFocus = False
        Me.ColAdministrativo.OptionsColumn.AllowMove = False
        Me.ColAdministrativo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColAdministrativo.OptionsColumn.ReadOnly = True
        Me.ColAdministrativo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColAdministrativo.Visible = True
        Me.ColAdministrativo.VisibleIndex = 3
        Me.ColAdministrativo.Width = 56
        '
        'ColComercial
        '
        Me.ColComercial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComercial.AppearanceCell.Options.UseForeColor = True
        Me.ColComercial.AppearanceCell.Options.UseTextOptions = True
        Me.ColComercial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComercial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColComercial.AppearanceHeader.Options.UseForeColor = True
        Me.ColComercial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColComercial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComercial.Caption = "Com"
        Me.ColComercial.FieldName = "Comercial"
        Me.ColComercial.Name = "ColComercial"
        Me.ColComercial.OptionsColumn.AllowEdit = False
        Me.ColComercial.OptionsColumn.AllowFocus = False
        Me.ColComercial.OptionsColumn.AllowMove = False
        Me.ColComercial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComercial.OptionsColumn.ReadOnly = True
        Me.ColComercial.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColComercial.Visible = True
        Me.ColComercial.VisibleIndex = 4
        Me.ColComercial.Width = 56
        '
        'ColTecnico
        '
        Me.ColTecnico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTecnico.AppearanceCell.Options.UseForeColor = True
        Me.ColTecnico.AppearanceCell.Options.UseTextOptions = True
        Me.ColTecnico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTecnico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTecnico.AppearanceHeader.Options.UseForeColor = True
        Me.ColTecnico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTecnico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTecnico.Caption = "Tec"
        Me.ColTecnico.FieldName = "Tecnico"
        Me.ColTecnico.Name = "ColTecnico"
        Me.ColTecnico.OptionsColumn.AllowEdit = False
        Me.ColTecnico.OptionsColumn.AllowFocus = False
        Me.ColTecnico.OptionsColumn.AllowMove = False
        Me.ColTecnico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTecnico.OptionsColumn.ReadOnly = True
        Me.ColTecnico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        Me.ColTecnico.Visible = True
        Me.ColTecnico.VisibleIndex = 5
        Me.ColTecnico.Width = 56
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.Color.Navy
        Me.lblEndereco.Location = New System.Drawing.Point(8, 328)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(56, 20)
        Me.lblEndereco.TabIndex = 449
        Me.lblEndereco.Text = "De:"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(8, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 450
        Me.Label1.Text = "Assunto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboOperacoes
        '
        Me.cboOperacoes.Caption = "&Operações"
        Me.cboOperacoes.Id = 0
        Me.cboOperacoes.ImageIndex = 0
        Me.cboOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.LargeImageIndex = 0
        Me.cboOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcarEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesmarcarEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcarFuncionario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesmarcarFuncionario), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuLimpaTxt)})
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboOperacoes.Name = "cboOperacoes"
        Me.cboOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEnviarEmail
        '
        Me.btnMenuEnviarEmail.Caption = "Enviar"
        Me.btnMenuEnviarEmail.Id = 28
        Me.btnMenuEnviarEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuEnviarEmail.Name = "btnMenuEnviarEmail"
        '
        'btnMenuMarcarEmpresa
        '
        Me.btnMenuMarcarEmpresa.Caption = "Marcar Todas Empresas"
        Me.btnMenuMarcarEmpresa.Id = 29
        Me.btnMenuMarcarEmpresa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuMarcarEmpresa.Name = "btnMenuMarcarEmpresa"
        '
        'btnMenuDesmarcarEmpresa
        '
        Me.btnMenuDesmarcarEmpresa.Caption = "Desmarcar Todas Empresas"
        Me.btnMenuDesmarcarEmpresa.Id = 30
        Me.btnMenuDesmarcarEmpresa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuDesmarcarEmpresa.Name = "btnMenuDesmarcarEmpresa"
        '
        'btnMenuMarcarFuncionario
        '
        Me.btnMenuMarcarFuncionario.Caption = "Marcar Todos Funcionarios"
        Me.btnMenuMarcarFuncionario.Id = 31
        Me.btnMenuMarcarFuncionario.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuMarcarFuncionario.Name = "btnMenuMarcarFuncionario"
        '
        'btnMenuDesmarcarFuncionario
        '
        Me.btnMenuDesmarcarFuncionario.Caption = "Desmarcar Todos Funcionarios"
        Me.btnMenuDesmarcarFuncionario.Id = 32
        Me.btnMenuDesmarcarFuncionario.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuDesmarcarFuncionario.Name = "btnMenuDesmarcarFuncionario"
        '
        'MenuLimpaTxt
        '
        Me.MenuLimpaTxt.Caption = "Limpa Texto Email"
        Me.MenuLimpaTxt.Id = 33
        Me.MenuLimpaTxt.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.MenuLimpaTxt.Name = "MenuLimpaTxt"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 27
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl26)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl27)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl28)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl30)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboOperacoes, Me.PbMenuRelatórios_Comparativo_Vendas_Promo, Me.PbMenuRelatórios_Crescimento_Anual, Me.PbMenuRelatórios_Lucro_Promocional, Me.PbMenuRelatórios_Listagem_inventário, Me.btnFim, Me.btnMenuEnviarEmail, Me.btnMenuMarcarEmpresa, Me.btnMenuDesmarcarEmpresa, Me.btnMenuMarcarFuncionario, Me.btnMenuDesmarcarFuncionario, Me.MenuLimpaTxt})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 34
        '
        'BarDockControl26
        '
        Me.BarDockControl26.CausesValidation = False
        Me.BarDockControl26.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl26.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl26.Size = New System.Drawing.Size(1000, 37)
        '
        'BarDockControl27
        '
        Me.BarDockControl27.CausesValidation = False
        Me.BarDockControl27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl27.Location = New System.Drawing.Point(0, 718)
        Me.BarDockControl27.Size = New System.Drawing.Size(1000, 0)
        '
        'BarDockControl28
        '
        Me.BarDockControl28.CausesValidation = False
        Me.BarDockControl28.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl28.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl28.Size = New System.Drawing.Size(0, 681)
        '
        'BarDockControl30
        '
        Me.BarDockControl30.CausesValidation = False
        Me.BarDockControl30.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl30.Location = New System.Drawing.Point(1000, 37)
        Me.BarDockControl30.Size = New System.Drawing.Size(0, 681)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "82.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'PbMenuRelatórios_Comparativo_Vendas_Promo
        '
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Caption = "Faturamento Promocional"
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Id = 17
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Name = "PbMenuRelatórios_Comparativo_Vendas_Promo"
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Crescimento_Anual
        '
        Me.PbMenuRelatórios_Crescimento_Anual.Caption = "Crescimento Anual"
        Me.PbMenuRelatórios_Crescimento_Anual.Id = 18
        Me.PbMenuRelatórios_Crescimento_Anual.Name = "PbMenuRelatórios_Crescimento_Anual"
        Me.PbMenuRelatórios_Crescimento_Anual.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Lucro_Promocional
        '
        Me.PbMenuRelatórios_Lucro_Promocional.Caption = "Faturamento Promocional"
        Me.PbMenuRelatórios_Lucro_Promocional.Id = 19
        Me.PbMenuRelatórios_Lucro_Promocional.Name = "PbMenuRelatórios_Lucro_Promocional"
        Me.PbMenuRelatórios_Lucro_Promocional.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Listagem_inventário
        '
        Me.PbMenuRelatórios_Listagem_inventário.Caption = "Listagem Para Inventário"
        Me.PbMenuRelatórios_Listagem_inventário.Id = 20
        Me.PbMenuRelatórios_Listagem_inventário.Name = "PbMenuRelatórios_Listagem_inventário"
        Me.PbMenuRelatórios_Listagem_inventário.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'FRM_Envio_Email
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 718)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl28)
        Me.Controls.Add(Me.BarDockControl30)
        Me.Controls.Add(Me.BarDockControl27)
        Me.Controls.Add(Me.BarDockControl26)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Envio_Email"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Envio de Email ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
