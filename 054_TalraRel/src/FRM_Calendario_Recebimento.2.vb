' Lays out a receivables calendar screen: a grid of entries on the left and, on the right, a
' calendar control under a date-range filter. The grid sorts by due date, then payment type. Its
' footer sums Valor Total, Valor Taxa and Valor Líquido to two decimals. Every operation sits in
' one Operações submenu, reached through a single top bar with function-key shortcuts. A 500 ms
' timer starts enabled.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports CalendarioMisterChefNet
Imports RenroNex
Imports ClassesMisterChefNet
Imports System.ServiceModel
Imports IntegracaoSocioTorcedor
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its link list fixes the order of all ten operation entries in the menu.
    ''' </summary>
    Private WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Private WithEvents btnMenuCompensar As DevExpress.XtraBars.BarButtonItem
    Private WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Item Ids run up to 46 and MaxItemId is 47, so a new bar item needs an unused Id, with
    ''' MaxItemId kept above it.
    ''' </summary>
    Private WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Private WithEvents barMenu As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' btnFim uses image 0 and btnMenuOperacoes uses image 1, so reordering the images changes both
    ''' icons.
    ''' </summary>
    Private WithEvents imlMenu As System.Windows.Forms.ImageList
    Private WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Private WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Private WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Private WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Private WithEvents btnMenuCompensarMarcados As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuMarcaDesmarca As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuEditar As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuDescompensar As DevExpress.XtraBars.BarButtonItem
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Bound to F9. The lblOperador hint calls it "Expandir - Comprimir Lista".
    ''' </summary>
    Private WithEvents btnMenuCalendarioGrande As DevExpress.XtraBars.BarButtonItem
    Private WithEvents cboTodos As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents lblExibir As DevExpress.XtraEditors.LabelControl
    Private WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Private WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Private WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Has no keyboard shortcut, so it is reachable only through the Operações menu.
    ''' </summary>
    Private WithEvents btnMenuCompensarDebitoAutomatico As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bound to the Delete key. The shortcut hints in lblOperador list it too, so change both
    ''' together.
    ''' </summary>
    Private WithEvents btnMenuCancelarDebitoAutomatico As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Offers only "Data Caixa" and "Data Vencimento", with typing disabled, so its text is one of
    ''' those two or empty.
    ''' </summary>
    Private WithEvents cboPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Shows "à" between the two date editors of the filter group.
    ''' </summary>
    Private WithEvents lbla As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Calendario_Recebimento))
        Me.ControleCalendario1 = New CalendarioMisterChefNet.ControleCalendario
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCompensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTipoPgto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDtVcto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTaxa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValLiquido = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValorTaxa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoConta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomeConta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFechamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCartao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTicket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataHoraAbertura = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPlano1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPlano2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NumeroDocumentoDebitoAutomatico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DebitoAutomaticoCancelado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton
        Me.cboPesquisa = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lbla = New System.Windows.Forms.Label
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.txtDia = New Controles.TextoNumerico
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboTodos = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblExibir = New DevExpress.XtraEditors.LabelControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCompensar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCompensarMarcados = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMarcaDesmarca = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEditar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDescompensar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCalendarioGrande = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCompensarDebitoAutomatico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelarDebitoAutomatico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl
        Me.panelDataGrid.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ControleCalendario1
        '
        Me.ControleCalendario1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControleCalendario1.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ControleCalendario1.ExibeDataSelecionado = ""
        Me.ControleCalendario1.ExibeValorSelecionado = ""
        Me.ControleCalendario1.Location = New System.Drawing.Point(10, 76)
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
        Me.panelDataGrid.Controls.Add(Me.GridControl1)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 44)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(522, 495)
        Me.panelDataGrid.TabIndex = 88
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(144, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 447
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 8)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(504, 476)
        Me.GridControl1.TabIndex = 101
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
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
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
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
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
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColControle, Me.ColCompensado, Me.ColTipoPgto, Me.ColDtVcto, Me.ColValTotal, Me.ColTaxa, Me.ColValLiquido, Me.ColValorTaxa, Me.ColCodigoConta, Me.ColNomeConta, Me.ColDataCaixa, Me.ColCaixa, Me.ColFechamento, Me.ColCartao, Me.ColTicket, Me.ColDataHoraAbertura, Me.ColPlano1, Me.ColPlano2, Me.NumeroDocumentoDebitoAutomatico, Me.DebitoAutomaticoCancelado})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDtVcto, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColTipoPgto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.Caption = "[X]"
        Me.ColMarcar.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColMarcar.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColMarcar.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 7
        Me.ColMarcar.Width = 72
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'ColControle
        '
        Me.ColControle.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColControle.AppearanceCell.Options.UseFont = True
        Me.ColControle.AppearanceCell.Options.UseTextOptions = True
        Me.ColControle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColControle.AppearanceHeader.Options.UseTextOptions = True
        Me.ColControle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColControle.Caption = "Controle"
        Me.ColControle.FieldName = "N Controle"
        Me.ColControle.Name = "ColControle"
        Me.ColControle.OptionsColumn.AllowEdit = False
        Me.ColControle.OptionsColumn.AllowFocus = False
        Me.ColControle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColControle.OptionsColumn.ReadOnly = True
        Me.ColControle.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColControle.Width = 37
        '
        'ColCompensado
        '
        Me.ColCompensado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCompensado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCompensado.AppearanceCell.Options.UseFont = True
        Me.ColCompensado.AppearanceCell.Options.UseForeColor = True
        Me.ColCompensado.AppearanceCell.Options.UseTextOptions = True
        Me.ColCompensado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCompensado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCompensado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCompensado.Caption = "Pg"
        Me.ColCompensado.FieldName = "Compensado"
        Me.ColCompensado.Name = "ColCompensado"
        Me.ColCompensado.OptionsColumn.AllowEdit = False
        Me.ColCompensado.OptionsColumn.AllowFocus = False
        Me.ColCompensado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCompensado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCompensado.OptionsColumn.ReadOnly = True
        Me.ColCompensado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColCompensado.Visible = True
        Me.ColCompensado.VisibleIndex = 0
        Me.ColCompensado.Width = 64
        '
        'ColTipoPgto
        '
        Me.ColTipoPgto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTipoPgto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTipoPgto.AppearanceCell.Options.UseFont = True
        Me.ColTipoPgto.AppearanceCell.Options.UseForeColor = True
        Me.ColTipoPgto.AppearanceCell.Options.UseTextOptions = True
        Me.ColTipoPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTipoPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTipoPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTipoPgto.Caption = "Pagamento"
        Me.ColTipoPgto.FieldName = "Tipo Pagamento"
        Me.ColTipoPgto.Name = "ColTipoPgto"
        Me.ColTipoPgto.OptionsColumn.AllowEdit = False
        Me.ColTipoPgto.OptionsColumn.AllowFocus = False
        Me.ColTipoPgto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTipoPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTipoPgto.OptionsColumn.ReadOnly = True
        Me.ColTipoPgto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColTipoPgto.Visible = True
        Me.ColTipoPgto.VisibleIndex = 1
        Me.ColTipoPgto.Width = 144
        '
        'ColDtVcto
        '
        Me.ColDtVcto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDtVcto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDtVcto.AppearanceCell.Options.UseFont = True
        Me.ColDtVcto.AppearanceCell.Options.UseForeColor = True
        Me.ColDtVcto.AppearanceCell.Options.UseTextOptions = True
        Me.ColDtVcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDtVcto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDtVcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDtVcto.Caption = "Vencimento"
        Me.ColDtVcto.FieldName = "Data Vencimento"
        Me.ColDtVcto.Name = "ColDtVcto"
        Me.ColDtVcto.OptionsColumn.AllowEdit = False
        Me.ColDtVcto.OptionsColumn.AllowFocus = False
        Me.ColDtVcto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDtVcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDtVcto.OptionsColumn.ReadOnly = True
        Me.ColDtVcto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColDtVcto.Width = 130
        '
        'ColValTotal
        '
        Me.ColValTotal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValTotal.AppearanceCell.Options.UseFont = True
        Me.ColValTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColValTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValTotal.Caption = "Valor Total"
        Me.ColValTotal.DisplayFormat.FormatString = "n2"
        Me.ColValTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValTotal.FieldName = "Valor Total"
        Me.ColValTotal.Name = "ColValTotal"
        Me.ColValTotal.OptionsColumn.AllowEdit = False
        Me.ColValTotal.OptionsColumn.AllowFocus = False
        Me.ColValTotal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValTotal.OptionsColumn.ReadOnly = True
        Me.ColValTotal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColValTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Total", "{0:n2}")})
        Me.ColValTotal.Visible = True
        Me.ColValTotal.VisibleIndex = 2
        Me.ColValTotal.Width = 120
        '
        'ColTaxa
        '
        Me.ColTaxa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTaxa.AppearanceCell.Options.UseFont = True
        Me.ColTaxa.AppearanceCell.Options.UseTextOptions = True
        Me.ColTaxa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTaxa.Caption = "Tx (%)"
        Me.ColTaxa.DisplayFormat.FormatString = "n2"
        Me.ColTaxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTaxa.FieldName = "Taxa"
        Me.ColTaxa.Name = "ColTaxa"
        Me.ColTaxa.OptionsColumn.AllowEdit = False
        Me.ColTaxa.OptionsColumn.AllowFocus = False
        Me.ColTaxa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTaxa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTaxa.OptionsColumn.ReadOnly = True
        Me.ColTaxa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColTaxa.Width = 58
        '
        'ColValLiquido
        '
        Me.ColValLiquido.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValLiquido.AppearanceCell.Options.UseFont = True
        Me.ColValLiquido.AppearanceCell.Options.UseTextOptions = True
        Me.ColValLiquido.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValLiquido.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValLiquido.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValLiquido.Caption = "Valor Líquido"
        Me.ColValLiquido.DisplayFormat.FormatString = "n2"
        Me.ColValLiquido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValLiquido.FieldName = "Valor Líquido"
        Me.ColValLiquido.Name = "ColValLiquido"
        Me.ColValLiquido.OptionsColumn.AllowEdit = False
        Me.ColValLiquido.OptionsColumn.AllowFocus = False
        Me.ColValLiquido.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValLiquido.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValLiquido.OptionsColumn.ReadOnly = True
        Me.ColValLiquido.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColValLiquido.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Líquido", "{0:n2}")})
        Me.ColValLiquido.Visible = True
        Me.ColValLiquido.VisibleIndex = 4
        Me.ColValLiquido.Width = 112
        '
        'ColValorTaxa
        '
        Me.ColValorTaxa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorTaxa.AppearanceCell.Options.UseFont = True
        Me.ColValorTaxa.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorTaxa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorTaxa.Caption = "Tx (R$)"
        Me.ColValorTaxa.DisplayFormat.FormatString = "n2"
        Me.ColValorTaxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorTaxa.FieldName = "Valor Taxa"
        Me.ColValorTaxa.Name = "ColValorTaxa"
        Me.ColValorTaxa.OptionsColumn.AllowEdit = False
        Me.ColValorTaxa.OptionsColumn.AllowFocus = False
        Me.ColValorTaxa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorTaxa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorTaxa.OptionsColumn.ReadOnly = True
        Me.ColValorTaxa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColValorTaxa.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Taxa", "{0:n2}")})
        Me.ColValorTaxa.Visible = True
        Me.ColValorTaxa.VisibleIndex = 3
        Me.ColValorTaxa.Width = 98
        '
        'ColCodigoConta
        '
        Me.ColCodigoConta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoConta.AppearanceCell.Options.UseFont = True
        Me.ColCodigoConta.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigoConta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoConta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigoConta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoConta.Caption = "Código Conta"
        Me.ColCodigoConta.FieldName = "Conta Depósito"
        Me.ColCodigoConta.Name = "ColCodigoConta"
        Me.ColCodigoConta.OptionsColumn.AllowEdit = False
        Me.ColCodigoConta.OptionsColumn.AllowFocus = False
        Me.ColCodigoConta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigoConta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigoConta.OptionsColumn.ReadOnly = True
        Me.ColCodigoConta.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColNomeConta
        '
        Me.ColNomeConta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNomeConta.AppearanceCell.Options.UseFont = True
        Me.ColNomeConta.AppearanceCell.Options.UseTextOptions = True
        Me.ColNomeConta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeConta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNomeConta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeConta.Caption = "Conta"
        Me.ColNomeConta.FieldName = "Nome Conta"
        Me.ColNomeConta.Name = "ColNomeConta"
        Me.ColNomeConta.OptionsColumn.AllowEdit = False
        Me.ColNomeConta.OptionsColumn.AllowFocus = False
        Me.ColNomeConta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColNomeConta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColNomeConta.OptionsColumn.ReadOnly = True
        Me.ColNomeConta.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColNomeConta.Visible = True
        Me.ColNomeConta.VisibleIndex = 5
        Me.ColNomeConta.Width = 90
        '
        'ColDataCaixa
        '
        Me.ColDataCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataCaixa.AppearanceCell.Options.UseFont = True
        Me.ColDataCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataCaixa.Caption = "Data Caixa"
        Me.ColDataCaixa.FieldName = "Data Caixa"
        Me.ColDataCaixa.Name = "ColDataCaixa"
        Me.ColDataCaixa.OptionsColumn.AllowEdit = False
        Me.ColDataCaixa.OptionsColumn.AllowFocus = False
        Me.ColDataCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataCaixa.OptionsColumn.ReadOnly = True
        Me.ColDataCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColDataCaixa.Visible = True
        Me.ColDataCaixa.VisibleIndex = 6
        Me.ColDataCaixa.Width = 121
        '
        'ColCaixa
        '
        Me.ColCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCaixa.AppearanceCell.Options.UseFont = True
        Me.ColCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.Caption = "Caixa"
        Me.ColCaixa.FieldName = "Nº Caixa"
        Me.ColCaixa.Name = "ColCaixa"
        Me.ColCaixa.OptionsColumn.AllowEdit = False
        Me.ColCaixa.OptionsColumn.AllowFocus = False
        Me.ColCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCaixa.OptionsColumn.ReadOnly = True
        Me.ColCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColCaixa.Width = 50
        '
        'ColFechamento
        '
        Me.ColFechamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFechamento.AppearanceCell.Options.UseFont = True
        Me.ColFechamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColFechamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFechamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFechamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFechamento.Caption = "Fechamento"
        Me.ColFechamento.FieldName = "Nº Fechamento"
        Me.ColFechamento.Name = "ColFechamento"
        Me.ColFechamento.OptionsColumn.AllowEdit = False
        Me.ColFechamento.OptionsColumn.AllowFocus = False
        Me.ColFechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFechamento.OptionsColumn.ReadOnly = True
        Me.ColFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColFechamento.Width = 84
        '
        'ColCartao
        '
        Me.ColCartao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCartao.AppearanceCell.Options.UseFont = True
        Me.ColCartao.AppearanceCell.Options.UseTextOptions = True
        Me.ColCartao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCartao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCartao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCartao.Caption = "Cartão"
        Me.ColCartao.FieldName = "Cartão"
        Me.ColCartao.Name = "ColCartao"
        Me.ColCartao.OptionsColumn.AllowEdit = False
        Me.ColCartao.OptionsColumn.AllowFocus = False
        Me.ColCartao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCartao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCartao.OptionsColumn.ReadOnly = True
        Me.ColCartao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColTicket
        '
        Me.ColTicket.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTicket.AppearanceCell.Options.UseFont = True
        Me.ColTicket.AppearanceCell.Options.UseTextOptions = True
        Me.ColTicket.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTicket.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTicket.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTicket.Caption = "Ticket"
        Me.ColTicket.FieldName = "Ticket"
        Me.ColTicket.Name = "ColTicket"
        Me.ColTicket.OptionsColumn.AllowEdit = False
        Me.ColTicket.OptionsColumn.AllowFocus = False
        Me.ColTicket.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTicket.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTicket.OptionsColumn.ReadOnly = True
        Me.ColTicket.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColDataHoraAbertura
        '
        Me.ColDataHoraAbertura.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataHoraAbertura.AppearanceCell.Options.UseFont = True
        Me.ColDataHoraAbertura.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataHoraAbertura.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataHoraAbertura.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataHoraAbertura.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataHoraAbertura.Caption = "Data/Hora Abertura"
        Me.ColDataHoraAbertura.FieldName = "Data/Hora Abertura"
        Me.ColDataHoraAbertura.Name = "ColDataHoraAbertura"
        Me.ColDataHoraAbertura.OptionsColumn.AllowEdit = False
        Me.ColDataHoraAbertura.OptionsColumn.AllowFocus = False
        Me.ColDataHoraAbertura.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataHoraAbertura.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataHoraAbertura.OptionsColumn.ReadOnly = True
        Me.ColDataHoraAbertura.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColPlano1
        '
        Me.ColPlano1.Caption = "Plano 1"
        Me.ColPlano1.FieldName = "Plano Contas 1"
        Me.ColPlano1.Name = "ColPlano1"
        Me.ColPlano1.OptionsColumn.AllowEdit = False
        Me.ColPlano1.OptionsColumn.AllowFocus = False
        Me.ColPlano1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano1.OptionsColumn.ReadOnly = True
        Me.ColPlano1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'ColPlano2
        '
        Me.ColPlano2.Caption = "Plano 2"
        Me.ColPlano2.FieldName = "Plano Contas 2"
        Me.ColPlano2.Name = "ColPlano2"
        Me.ColPlano2.OptionsColumn.AllowEdit = False
        Me.ColPlano2.OptionsColumn.AllowFocus = False
        Me.ColPlano2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano2.OptionsColumn.ReadOnly = True
        Me.ColPlano2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'NumeroDocumentoDebitoAutomatico
        '
        Me.NumeroDocumentoDebitoAutomatico.Caption = "NumeroDocumentoDebitoAutomatico"
        Me.NumeroDocumentoDebitoAutomatico.FieldName = "NumeroDocumentoDebitoAutomatico"
        Me.NumeroDocumentoDebitoAutomatico.Name = "NumeroDocumentoDebitoAutomatico"
        '
        'DebitoAutomaticoCancelado
        '
        Me.DebitoAutomaticoCancelado.Caption = "DebitoAutomaticoCancelado"
        Me.DebitoAutomaticoCancelado.FieldName = "DebitoAutomaticoCancelado"
        Me.DebitoAutomaticoCancelado.Name = "DebitoAutomaticoCancelado"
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
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Tipo Pagamento", "Forma Pagamento", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cartao", "Cartão", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ticket", "Ticket", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Pagamento", "Código C/T", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.NoBorder
        Me.RepositoryItemLookUpEdit2.ShowFooter = False
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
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
        Me.GroupBox1.Size = New System.Drawing.Size(442, 58)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Filtro"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnFiltrar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnFiltrar.Appearance.Options.UseFont = True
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
        Me.cboPesquisa.Name = "cboPesquisa"
        Me.cboPesquisa.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cboPesquisa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboPesquisa.Properties.Appearance.Options.UseFont = True
        Me.cboPesquisa.Properties.Appearance.Options.UseForeColor = True
        Me.cboPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPesquisa.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPesquisa.Properties.Items.AddRange(New Object() {"Data Caixa", "Data Vencimento"})
        Me.cboPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPesquisa.Size = New System.Drawing.Size(128, 20)
        Me.cboPesquisa.TabIndex = 100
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
        Me.txtDataBusca1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDataBusca1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca1.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca1.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca1.TabIndex = 98
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.EditValue = "21/10/2005 00:00:00"
        Me.txtDataBusca2.Location = New System.Drawing.Point(128, 24)
        Me.txtDataBusca2.Name = "txtDataBusca2"
        Me.txtDataBusca2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDataBusca2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca2.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataBusca2.Size = New System.Drawing.Size(88, 22)
        Me.txtDataBusca2.TabIndex = 99
        '
        'txtDia
        '
        Me.txtDia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDia.BackColor = System.Drawing.Color.White
        Me.txtDia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoOuAmareloComFoco
        Me.txtDia.Enabled = False
        Me.txtDia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDia.Foco = Controles.TextoNumerico.TipoGotFocus.PintarCampo
        Me.txtDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDia.ForeColor = System.Drawing.Color.Navy
        Me.txtDia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtDia.Location = New System.Drawing.Point(736, 495)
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
        Me.Panel1.Size = New System.Drawing.Size(463, 495)
        Me.Panel1.TabIndex = 89
        '
        'cboTodos
        '
        Me.cboTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTodos.Location = New System.Drawing.Point(767, 9)
        Me.cboTodos.Name = "cboTodos"
        Me.cboTodos.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cboTodos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboTodos.Properties.Appearance.Options.UseFont = True
        Me.cboTodos.Properties.Appearance.Options.UseForeColor = True
        Me.cboTodos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTodos.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTodos.Properties.Items.AddRange(New Object() {"Todos", "Em Aberto"})
        Me.cboTodos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTodos.Size = New System.Drawing.Size(104, 20)
        Me.cboTodos.TabIndex = 466
        '
        'lblExibir
        '
        Me.lblExibir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExibir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblExibir.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblExibir.Appearance.Font = New System.Drawing.Font("Arial", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblExibir.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblExibir.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblExibir.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblExibir.Location = New System.Drawing.Point(727, 1)
        Me.lblExibir.Name = "lblExibir"
        Me.lblExibir.Size = New System.Drawing.Size(154, 35)
        Me.lblExibir.TabIndex = 465
        Me.lblExibir.Text = "Exibir:"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuCompensar, Me.btnMenuCompensarMarcados, Me.btnMenuMarcaDesmarca, Me.btnMenuEditar, Me.btnMenuDescompensar, Me.btnMenuCalendarioGrande, Me.btnMenuImprimir, Me.BarSubItem1, Me.btnMenuExportar, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTXT, Me.btnMenuCompensarDebitoAutomatico, Me.btnMenuCancelarDebitoAutomatico})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 47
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
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCompensar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCompensarMarcados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcaDesmarca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEditar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDescompensar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCalendarioGrande), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCompensarDebitoAutomatico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelarDebitoAutomatico)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuCompensar
        '
        Me.btnMenuCompensar.Caption = "&Compensar"
        Me.btnMenuCompensar.Id = 33
        Me.btnMenuCompensar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuCompensar.Name = "btnMenuCompensar"
        '
        'btnMenuCompensarMarcados
        '
        Me.btnMenuCompensarMarcados.Caption = "Compensar &Marcados"
        Me.btnMenuCompensarMarcados.Id = 34
        Me.btnMenuCompensarMarcados.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuCompensarMarcados.Name = "btnMenuCompensarMarcados"
        '
        'btnMenuMarcaDesmarca
        '
        Me.btnMenuMarcaDesmarca.Caption = "Marcar &Todos"
        Me.btnMenuMarcaDesmarca.Id = 35
        Me.btnMenuMarcaDesmarca.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuMarcaDesmarca.Name = "btnMenuMarcaDesmarca"
        '
        'btnMenuEditar
        '
        Me.btnMenuEditar.Caption = "Alterar (Taxa, Vencimento e Conta)"
        Me.btnMenuEditar.Id = 36
        Me.btnMenuEditar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuEditar.Name = "btnMenuEditar"
        '
        'btnMenuDescompensar
        '
        Me.btnMenuDescompensar.Caption = "&Descompensar"
        Me.btnMenuDescompensar.Id = 37
        Me.btnMenuDescompensar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuDescompensar.Name = "btnMenuDescompensar"
        '
        'btnMenuCalendarioGrande
        '
        Me.btnMenuCalendarioGrande.Caption = "Expandir Lista"
        Me.btnMenuCalendarioGrande.Id = 38
        Me.btnMenuCalendarioGrande.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuCalendarioGrande.Name = "btnMenuCalendarioGrande"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "&Imprimir"
        Me.btnMenuImprimir.Id = 39
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 41
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 42
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 43
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTXT
        '
        Me.btnMenuExportarTXT.Caption = "Txt"
        Me.btnMenuExportarTXT.Id = 44
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
        '
        'btnMenuCompensarDebitoAutomatico
        '
        Me.btnMenuCompensarDebitoAutomatico.Caption = "Compensar Débito Automático"
        Me.btnMenuCompensarDebitoAutomatico.Id = 45
        Me.btnMenuCompensarDebitoAutomatico.Name = "btnMenuCompensarDebitoAutomatico"
        '
        'btnMenuCancelarDebitoAutomatico
        '
        Me.btnMenuCancelarDebitoAutomatico.Caption = "Cancelar Débito Automático"
        Me.btnMenuCancelarDebitoAutomatico.Id = 46
        Me.btnMenuCancelarDebitoAutomatico.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuCancelarDebitoAutomatico.Name = "btnMenuCancelarDebitoAutomatico"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Exportar"
        Me.BarSubItem1.Id = 40
        Me.BarSubItem1.Name = "BarSubItem1"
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
        'lblOperador
        '
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblOperador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblOperador.Location = New System.Drawing.Point(0, 551)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(1018, 17)
        Me.lblOperador.TabIndex = 489
        Me.lblOperador.Text = "  F2 - Compensar  |  F3 - Alterar (Taxa, Vencimento e Conta)  |  F4 - Descompen" & _
            "sar  |  F9 - Expandir - Comprimir Lista |  F10 - Imprimir |  Delete - Cance" & _
            "lar Débito Automático"
        '
        'FRM_Calendario_Recebimento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblOperador)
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
        Me.Name = "FRM_Calendario_Recebimento"
        Me.Text = ".: Calendário de Recebimentos :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDataGrid.ResumeLayout(False)
        Me.panelDataGrid.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
