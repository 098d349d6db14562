<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRM_Calendario_Contas
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Calendario_Contas))
        Me.ControleCalendario1 = New CalendarioMisterChefNet.ControleCalendario
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_NControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Compensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Vencimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Credor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_ValorTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Documento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Pl1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Pl2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_DtEmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_ValorPgto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_DtPgto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton
        Me.cboPesquisa = New DevExpress.XtraEditors.ComboBoxEdit
        Me.bmrMenu = New DevExpress.XtraBars.BarManager
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCompensar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCompensarMarcados = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcaDesmarca = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCalendarioGrande = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarTxt = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lbla = New System.Windows.Forms.Label
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.txtDia = New Controles.TextoNumerico
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.cboTodos = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblExibir = New DevExpress.XtraEditors.LabelControl
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.panelDataGrid.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ControleCalendario1
        '
        Me.ControleCalendario1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControleCalendario1.BackColor = System.Drawing.Color.FromArgb(172, 204, 247)
        Me.ControleCalendario1.ExibeDataSelecionado = ""
        Me.ControleCalendario1.ExibeValorSelecionado = ""
        Me.ControleCalendario1.Location = New System.Drawing.Point(11, 76)
        Me.ControleCalendario1.Name = "ControleCalendario1"
        Me.ControleCalendario1.Size = New System.Drawing.Size(440, 408)
        Me.ControleCalendario1.TabIndex = 87
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.PictureBox1)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 44)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(522, 495)
        Me.panelDataGrid.TabIndex = 88
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(128, 160)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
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
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(504, 476)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseForeColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.Col_NControle, Me.Col_Compensado, Me.Col_Vencimento, Me.Col_Credor, Me.Col_ValorTotal, Me.Col_Documento, Me.Col_Pl1, Me.Col_Pl2, Me.Col_DtEmissao, Me.Col_ValorPgto, Me.Col_DtPgto})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Vencimento, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_NControle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.Caption = "[x]"
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 5
        Me.ColMarcar.Width = 49
        '
        'Col_NControle
        '
        Me.Col_NControle.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_NControle.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_NControle.AppearanceCell.Options.UseFont = True
        Me.Col_NControle.AppearanceCell.Options.UseForeColor = True
        Me.Col_NControle.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NControle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NControle.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_NControle.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_NControle.AppearanceHeader.Options.UseFont = True
        Me.Col_NControle.AppearanceHeader.Options.UseForeColor = True
        Me.Col_NControle.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NControle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NControle.Caption = "Controle"
        Me.Col_NControle.FieldName = "N Controle"
        Me.Col_NControle.Name = "Col_NControle"
        Me.Col_NControle.OptionsColumn.AllowEdit = False
        Me.Col_NControle.OptionsColumn.AllowFocus = False
        Me.Col_NControle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NControle.OptionsColumn.ReadOnly = True
        Me.Col_NControle.Visible = True
        Me.Col_NControle.VisibleIndex = 1
        Me.Col_NControle.Width = 74
        '
        'Col_Compensado
        '
        Me.Col_Compensado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Compensado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Compensado.AppearanceCell.Options.UseFont = True
        Me.Col_Compensado.AppearanceCell.Options.UseForeColor = True
        Me.Col_Compensado.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Compensado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Compensado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Compensado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Compensado.AppearanceHeader.Options.UseFont = True
        Me.Col_Compensado.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Compensado.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Compensado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Compensado.Caption = "Pg"
        Me.Col_Compensado.FieldName = "Pagamento"
        Me.Col_Compensado.Name = "Col_Compensado"
        Me.Col_Compensado.OptionsColumn.AllowEdit = False
        Me.Col_Compensado.OptionsColumn.AllowFocus = False
        Me.Col_Compensado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Compensado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Compensado.OptionsColumn.ReadOnly = True
        Me.Col_Compensado.Visible = True
        Me.Col_Compensado.VisibleIndex = 0
        Me.Col_Compensado.Width = 41
        '
        'Col_Vencimento
        '
        Me.Col_Vencimento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Vencimento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Vencimento.AppearanceCell.Options.UseFont = True
        Me.Col_Vencimento.AppearanceCell.Options.UseForeColor = True
        Me.Col_Vencimento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Vencimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Vencimento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Vencimento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Vencimento.AppearanceHeader.Options.UseFont = True
        Me.Col_Vencimento.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Vencimento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Vencimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Vencimento.Caption = "Vencimento"
        Me.Col_Vencimento.FieldName = "Data Vencimento"
        Me.Col_Vencimento.Name = "Col_Vencimento"
        Me.Col_Vencimento.OptionsColumn.AllowEdit = False
        Me.Col_Vencimento.OptionsColumn.AllowFocus = False
        Me.Col_Vencimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Vencimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Vencimento.OptionsColumn.ReadOnly = True
        Me.Col_Vencimento.Width = 119
        '
        'Col_Credor
        '
        Me.Col_Credor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Credor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Credor.AppearanceCell.Options.UseFont = True
        Me.Col_Credor.AppearanceCell.Options.UseForeColor = True
        Me.Col_Credor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Credor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Credor.AppearanceHeader.Options.UseFont = True
        Me.Col_Credor.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Credor.Caption = "Credor"
        Me.Col_Credor.FieldName = "Credor"
        Me.Col_Credor.Name = "Col_Credor"
        Me.Col_Credor.OptionsColumn.AllowEdit = False
        Me.Col_Credor.OptionsColumn.AllowFocus = False
        Me.Col_Credor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Credor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Credor.OptionsColumn.ReadOnly = True
        Me.Col_Credor.Visible = True
        Me.Col_Credor.VisibleIndex = 2
        Me.Col_Credor.Width = 190
        '
        'Col_ValorTotal
        '
        Me.Col_ValorTotal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_ValorTotal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_ValorTotal.AppearanceCell.Options.UseFont = True
        Me.Col_ValorTotal.AppearanceCell.Options.UseForeColor = True
        Me.Col_ValorTotal.AppearanceCell.Options.UseTextOptions = True
        Me.Col_ValorTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorTotal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_ValorTotal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_ValorTotal.AppearanceHeader.Options.UseFont = True
        Me.Col_ValorTotal.AppearanceHeader.Options.UseForeColor = True
        Me.Col_ValorTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_ValorTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorTotal.Caption = "Valor"
        Me.Col_ValorTotal.DisplayFormat.FormatString = "n2"
        Me.Col_ValorTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_ValorTotal.FieldName = "Valor"
        Me.Col_ValorTotal.Name = "Col_ValorTotal"
        Me.Col_ValorTotal.OptionsColumn.AllowEdit = False
        Me.Col_ValorTotal.OptionsColumn.AllowFocus = False
        Me.Col_ValorTotal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_ValorTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_ValorTotal.OptionsColumn.ReadOnly = True
        Me.Col_ValorTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.Col_ValorTotal.Visible = True
        Me.Col_ValorTotal.VisibleIndex = 3
        Me.Col_ValorTotal.Width = 69
        '
        'Col_Documento
        '
        Me.Col_Documento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Documento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Documento.AppearanceCell.Options.UseFont = True
        Me.Col_Documento.AppearanceCell.Options.UseForeColor = True
        Me.Col_Documento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Documento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Documento.AppearanceHeader.Options.UseFont = True
        Me.Col_Documento.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Documento.Caption = "Doc"
        Me.Col_Documento.FieldName = "N Documento"
        Me.Col_Documento.Name = "Col_Documento"
        Me.Col_Documento.OptionsColumn.AllowEdit = False
        Me.Col_Documento.OptionsColumn.AllowFocus = False
        Me.Col_Documento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Documento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Documento.OptionsColumn.ReadOnly = True
        Me.Col_Documento.Visible = True
        Me.Col_Documento.VisibleIndex = 4
        Me.Col_Documento.Width = 79
        '
        'Col_Pl1
        '
        Me.Col_Pl1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pl1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pl1.AppearanceCell.Options.UseFont = True
        Me.Col_Pl1.AppearanceCell.Options.UseForeColor = True
        Me.Col_Pl1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pl1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pl1.AppearanceHeader.Options.UseFont = True
        Me.Col_Pl1.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Pl1.Caption = "Plano 1"
        Me.Col_Pl1.FieldName = "Plano de Contas"
        Me.Col_Pl1.Name = "Col_Pl1"
        Me.Col_Pl1.OptionsColumn.AllowEdit = False
        Me.Col_Pl1.OptionsColumn.AllowFocus = False
        Me.Col_Pl1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pl1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pl1.OptionsColumn.ReadOnly = True
        Me.Col_Pl1.Width = 89
        '
        'Col_Pl2
        '
        Me.Col_Pl2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pl2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pl2.AppearanceCell.Options.UseFont = True
        Me.Col_Pl2.AppearanceCell.Options.UseForeColor = True
        Me.Col_Pl2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pl2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pl2.AppearanceHeader.Options.UseFont = True
        Me.Col_Pl2.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Pl2.Caption = "Plano 2"
        Me.Col_Pl2.FieldName = "Plano de Contas2"
        Me.Col_Pl2.Name = "Col_Pl2"
        Me.Col_Pl2.OptionsColumn.AllowEdit = False
        Me.Col_Pl2.OptionsColumn.AllowFocus = False
        Me.Col_Pl2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pl2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pl2.OptionsColumn.ReadOnly = True
        Me.Col_Pl2.Width = 89
        '
        'Col_DtEmissao
        '
        Me.Col_DtEmissao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_DtEmissao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_DtEmissao.AppearanceCell.Options.UseFont = True
        Me.Col_DtEmissao.AppearanceCell.Options.UseForeColor = True
        Me.Col_DtEmissao.AppearanceCell.Options.UseTextOptions = True
        Me.Col_DtEmissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DtEmissao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_DtEmissao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_DtEmissao.AppearanceHeader.Options.UseFont = True
        Me.Col_DtEmissao.AppearanceHeader.Options.UseForeColor = True
        Me.Col_DtEmissao.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_DtEmissao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DtEmissao.Caption = "Data Emissão"
        Me.Col_DtEmissao.FieldName = "Data Emissão"
        Me.Col_DtEmissao.Name = "Col_DtEmissao"
        Me.Col_DtEmissao.OptionsColumn.AllowEdit = False
        Me.Col_DtEmissao.OptionsColumn.AllowFocus = False
        Me.Col_DtEmissao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DtEmissao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DtEmissao.OptionsColumn.ReadOnly = True
        Me.Col_DtEmissao.Width = 110
        '
        'Col_ValorPgto
        '
        Me.Col_ValorPgto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_ValorPgto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_ValorPgto.AppearanceCell.Options.UseFont = True
        Me.Col_ValorPgto.AppearanceCell.Options.UseForeColor = True
        Me.Col_ValorPgto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_ValorPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorPgto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_ValorPgto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_ValorPgto.AppearanceHeader.Options.UseFont = True
        Me.Col_ValorPgto.AppearanceHeader.Options.UseForeColor = True
        Me.Col_ValorPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_ValorPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_ValorPgto.Caption = "Valor Pgto"
        Me.Col_ValorPgto.DisplayFormat.FormatString = "n2"
        Me.Col_ValorPgto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_ValorPgto.FieldName = "Valor Pagamento"
        Me.Col_ValorPgto.Name = "Col_ValorPgto"
        Me.Col_ValorPgto.OptionsColumn.AllowEdit = False
        Me.Col_ValorPgto.OptionsColumn.AllowFocus = False
        Me.Col_ValorPgto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_ValorPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_ValorPgto.OptionsColumn.ReadOnly = True
        Me.Col_ValorPgto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Pagamento", "{0:n2}")})
        Me.Col_ValorPgto.Width = 76
        '
        'Col_DtPgto
        '
        Me.Col_DtPgto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_DtPgto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_DtPgto.AppearanceCell.Options.UseFont = True
        Me.Col_DtPgto.AppearanceCell.Options.UseForeColor = True
        Me.Col_DtPgto.AppearanceCell.Options.UseTextOptions = True
        Me.Col_DtPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DtPgto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_DtPgto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_DtPgto.AppearanceHeader.Options.UseFont = True
        Me.Col_DtPgto.AppearanceHeader.Options.UseForeColor = True
        Me.Col_DtPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_DtPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DtPgto.Caption = "Data Pgto"
        Me.Col_DtPgto.FieldName = "Data Pagamento"
        Me.Col_DtPgto.Name = "Col_DtPgto"
        Me.Col_DtPgto.OptionsColumn.AllowEdit = False
        Me.Col_DtPgto.OptionsColumn.AllowFocus = False
        Me.Col_DtPgto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DtPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DtPgto.OptionsColumn.ReadOnly = True
        Me.Col_DtPgto.Width = 82
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.cboPesquisa)
        Me.GroupBox1.Controls.Add(Me.lbla)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca1)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 58)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Filtro"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnFiltrar.Appearance.Options.UseForeColor = True
        Me.btnFiltrar.Location = New System.Drawing.Point(381, 23)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btnFiltrar.TabIndex = 101
        Me.btnFiltrar.Text = "Filtrar"
        '
        'cboPesquisa
        '
        Me.cboPesquisa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPesquisa.Location = New System.Drawing.Point(236, 24)
        Me.cboPesquisa.MenuManager = Me.bmrMenu
        Me.cboPesquisa.Name = "cboPesquisa"
        Me.cboPesquisa.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cboPesquisa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboPesquisa.Properties.Appearance.Options.UseFont = True
        Me.cboPesquisa.Properties.Appearance.Options.UseForeColor = True
        Me.cboPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPesquisa.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboPesquisa.Properties.Items.AddRange(New Object() {"Data Vencimento"})
        Me.cboPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPesquisa.Size = New System.Drawing.Size(128, 20)
        Me.cboPesquisa.TabIndex = 100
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnOk, Me.btnMenuOperacoes, Me.btnMenuCompensar, Me.btnMenuExportar, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTxt, Me.btnMenuCompensarMarcados, Me.btnMenuCalendarioGrande, Me.btnMenuMarcaDesmarca, Me.btnMenuImprimir})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 50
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
        Me.btnMenuOperacoes.Id = 38
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCompensar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCompensarMarcados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcaDesmarca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCalendarioGrande), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCompensar
        '
        Me.btnMenuCompensar.Caption = "Compensar"
        Me.btnMenuCompensar.Id = 39
        Me.btnMenuCompensar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuCompensar.Name = "btnMenuCompensar"
        '
        'btnMenuCompensarMarcados
        '
        Me.btnMenuCompensarMarcados.Caption = "Compensar Marcados [x]"
        Me.btnMenuCompensarMarcados.Id = 46
        Me.btnMenuCompensarMarcados.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuCompensarMarcados.Name = "btnMenuCompensarMarcados"
        '
        'btnMenuMarcaDesmarca
        '
        Me.btnMenuMarcaDesmarca.Caption = "Marca Todas"
        Me.btnMenuMarcaDesmarca.Id = 48
        Me.btnMenuMarcaDesmarca.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuMarcaDesmarca.Name = "btnMenuMarcaDesmarca"
        '
        'btnMenuCalendarioGrande
        '
        Me.btnMenuCalendarioGrande.Caption = "Expandir Lista"
        Me.btnMenuCalendarioGrande.Id = 47
        Me.btnMenuCalendarioGrande.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuCalendarioGrande.Name = "btnMenuCalendarioGrande"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 49
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exporta"
        Me.btnMenuExportar.Id = 40
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 41
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 42
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTxt
        '
        Me.btnMenuExportarTxt.Caption = "Texto"
        Me.btnMenuExportarTxt.Id = 43
        Me.btnMenuExportarTxt.Name = "btnMenuExportarTxt"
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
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
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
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
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'lbla
        '
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(112, 24)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(12, 21)
        Me.lbla.TabIndex = 96
        Me.lbla.Text = "à"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataBusca1
        '
        Me.txtDataBusca1.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca1.EnterMoveNextControl = True
        Me.txtDataBusca1.Location = New System.Drawing.Point(16, 24)
        Me.txtDataBusca1.Name = "txtDataBusca1"
        Me.txtDataBusca1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca1.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtDataBusca1.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca1.TabIndex = 98
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca2.Location = New System.Drawing.Point(128, 24)
        Me.txtDataBusca2.Name = "txtDataBusca2"
        Me.txtDataBusca2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca2.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtDataBusca2.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca2.TabIndex = 99
        '
        'txtDia
        '
        Me.txtDia.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDia.Enabled = False
        Me.txtDia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDia.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDia.ForeColor = System.Drawing.Color.Navy
        Me.txtDia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDia.Location = New System.Drawing.Point(736, 496)
        Me.txtDia.MaxLength = 100
        Me.txtDia.MostrarMensagem = True
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Size = New System.Drawing.Size(80, 21)
        Me.txtDia.TabIndex = 89
        Me.txtDia.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ControleCalendario1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(544, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 495)
        Me.Panel1.TabIndex = 89
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'cboTodos
        '
        Me.cboTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTodos.Location = New System.Drawing.Point(804, 9)
        Me.cboTodos.MenuManager = Me.bmrMenu
        Me.cboTodos.Name = "cboTodos"
        Me.cboTodos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTodos.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboTodos.Properties.Items.AddRange(New Object() {"Todos", "Em Aberto"})
        Me.cboTodos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTodos.Size = New System.Drawing.Size(104, 20)
        Me.cboTodos.TabIndex = 466
        '
        'lblExibir
        '
        Me.lblExibir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExibir.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblExibir.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblExibir.Appearance.Font = New System.Drawing.Font("Arial", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblExibir.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblExibir.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblExibir.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibir.Location = New System.Drawing.Point(764, 1)
        Me.lblExibir.Name = "lblExibir"
        Me.lblExibir.Size = New System.Drawing.Size(154, 35)
        Me.lblExibir.TabIndex = 465
        Me.lblExibir.Text = "Exibir:"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 551)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 507
        Me.lblRodape.Text = "  F2 - Compensar  |  F3 - Compensa Marcadas [x]  |  F8 - Marca - Desmarca  |  F9 - Expande - Comprime Lista  |  F10 - Imprime"
        '
        'FRM_Calendario_Contas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(172, 204, 247)
        Me.ClientSize = New System.Drawing.Size(1018, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.cboTodos)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.lblExibir)
        Me.Controls.Add(Me.txtDia)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Calendario_Contas"
        Me.Text = ".: Calendario de Contas a Pagar :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDataGrid.ResumeLayout(False)
        Me.panelDataGrid.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ControleCalendario1 As CalendarioMisterChefNet.ControleCalendario
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents lbla As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtDia As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col_NControle As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Compensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Vencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Credor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Documento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Pl1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Pl2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtEmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCompensar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cboTodos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblExibir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnMenuCompensarMarcados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCalendarioGrande As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcaDesmarca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
End Class
