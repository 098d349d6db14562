Imports Controles

Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.StiOutlookBar1 = New Stimulsoft.Controls.StiOutlookBar
        Me.sopTransferenciaLojaEntrada = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcTransferenciaLojaEntrada = New DevExpress.XtraGrid.GridControl
        Me.GridView19 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataTransferenciaLojaEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaLojaEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataTransferenciaLojaEntradaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView20 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopTransferenciaLojaSaida = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcTransferenciaLojaSaida = New DevExpress.XtraGrid.GridControl
        Me.GridView15 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataTransferenciaLojaSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaLojaSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaLojaSaidaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView16 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopTransferenciaEstoqueEntrada = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcTransferenciaEstoqueEntrada = New DevExpress.XtraGrid.GridControl
        Me.GridView17 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataTransferenciaEstoqueEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaEstoqueEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataTransferenciaEstoqueEntradaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView18 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopTransferenciaEstoqueSaida = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcTransferenciaEstoqueSaida = New DevExpress.XtraGrid.GridControl
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataTransferenciaEstoqueSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaEstoqueSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopVendaComposicao = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcVendaComposicao = New DevExpress.XtraGrid.GridControl
        Me.GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataVendaComposicao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeVendaComposicao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeVendaComposicaoUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView14 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopVendaDireta = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcVendaDireta = New DevExpress.XtraGrid.GridControl
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataVendaDireta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeVendaDireta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeVendaDiretaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopSaida = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcSaidas = New DevExpress.XtraGrid.GridControl
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeSaidaUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopCompra = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcCompras = New DevExpress.XtraGrid.GridControl
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataEntrega = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeCompraUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.sopInventario = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcInventario = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataIventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColInventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColInventarioUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDiferenca = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtUnidadeCompra = New Controles.TextoNumerico
        Me.txtQtdeCompra = New Controles.TextoNumerico
        Me.txtFator = New Controles.TextoNumerico
        Me.txtUnidade = New Controles.TextoNumerico
        Me.txtQtde = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.txtCodigo = New Controles.TextoNumerico
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuEscolheProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeInventario = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeCompra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeVendaDireta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeVendaComposicao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeTransferenciaEstoqueSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeTransferenciaEstoqueEntrada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeTransferenciaLojaSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeTransferenciaLojaEntrada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExporta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaInventario = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaInventarioExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaInventarioHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaInventarioTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaCompra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaCompraExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaCompraHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaCompraTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaSaidaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaSaidaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaSaidaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaDireta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaDiretaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaDiretaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaDiretaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaComposicao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaComposicaoExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaComposicaoHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaVendaComposicaoTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueSaidaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueSaidaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueSaidaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueEntrada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueEntradaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueEntradaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaEstoqueEntradaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaSaida = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaSaidaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaSaidaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaSaidaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaEntrada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaEntradaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaEntradaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTransferenciaLojaEntradaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.ColDiferencaInventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeInventarioUnCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeInventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataInventario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.StiOutlookBar1.SuspendLayout()
        Me.sopTransferenciaLojaEntrada.SuspendLayout()
        CType(Me.gcTransferenciaLojaEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopTransferenciaLojaSaida.SuspendLayout()
        CType(Me.gcTransferenciaLojaSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopTransferenciaEstoqueEntrada.SuspendLayout()
        CType(Me.gcTransferenciaEstoqueEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopTransferenciaEstoqueSaida.SuspendLayout()
        CType(Me.gcTransferenciaEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopVendaComposicao.SuspendLayout()
        CType(Me.gcVendaComposicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopVendaDireta.SuspendLayout()
        CType(Me.gcVendaDireta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopSaida.SuspendLayout()
        CType(Me.gcSaidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopCompra.SuspendLayout()
        CType(Me.gcCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sopInventario.SuspendLayout()
        CType(Me.gcInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Normal
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.flsFlat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.MiddleRight
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Bigger
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 708)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.NotSet
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Normal
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.flsFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.MiddleRight
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Bigger
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.NotSet
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.StiOutlookBar1)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(721, 634)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'StiOutlookBar1
        '
        Me.StiOutlookBar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBar1.AutoScroll = True
        Me.StiOutlookBar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBar1.Controls.Add(Me.sopTransferenciaLojaEntrada)
        Me.StiOutlookBar1.Controls.Add(Me.sopTransferenciaLojaSaida)
        Me.StiOutlookBar1.Controls.Add(Me.sopTransferenciaEstoqueEntrada)
        Me.StiOutlookBar1.Controls.Add(Me.sopTransferenciaEstoqueSaida)
        Me.StiOutlookBar1.Controls.Add(Me.sopVendaComposicao)
        Me.StiOutlookBar1.Controls.Add(Me.sopVendaDireta)
        Me.StiOutlookBar1.Controls.Add(Me.sopSaida)
        Me.StiOutlookBar1.Controls.Add(Me.sopCompra)
        Me.StiOutlookBar1.Controls.Add(Me.sopInventario)
        Me.StiOutlookBar1.Location = New System.Drawing.Point(7, 8)
        Me.StiOutlookBar1.Name = "StiOutlookBar1"
        Me.StiOutlookBar1.Size = New System.Drawing.Size(708, 620)
        Me.StiOutlookBar1.TabIndex = 447
        '
        'sopTransferenciaLojaEntrada
        '
        Me.sopTransferenciaLojaEntrada.Collapsed = False
        Me.sopTransferenciaLojaEntrada.Controls.Add(Me.gcTransferenciaLojaEntrada)
        Me.sopTransferenciaLojaEntrada.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopTransferenciaLojaEntrada.Location = New System.Drawing.Point(0, 176)
        Me.sopTransferenciaLojaEntrada.Name = "sopTransferenciaLojaEntrada"
        Me.sopTransferenciaLojaEntrada.Size = New System.Drawing.Size(708, 22)
        Me.sopTransferenciaLojaEntrada.TabIndex = 9
        Me.sopTransferenciaLojaEntrada.Text = "Transferências entre Lojas - Entradas"
        '
        'gcTransferenciaLojaEntrada
        '
        Me.gcTransferenciaLojaEntrada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'gcTransferenciaLojaEntrada.EmbeddedNavigator
        '
        Me.gcTransferenciaLojaEntrada.EmbeddedNavigator.Name = ""
        Me.gcTransferenciaLojaEntrada.Location = New System.Drawing.Point(6, 26)
        Me.gcTransferenciaLojaEntrada.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcTransferenciaLojaEntrada.MainView = Me.GridView19
        Me.gcTransferenciaLojaEntrada.Name = "gcTransferenciaLojaEntrada"
        Me.gcTransferenciaLojaEntrada.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit10, Me.RepositoryItemLookUpEdit10})
        Me.gcTransferenciaLojaEntrada.Size = New System.Drawing.Size(696, 128)
        Me.gcTransferenciaLojaEntrada.TabIndex = 53
        Me.gcTransferenciaLojaEntrada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView19, Me.GridView20})
        '
        'GridView19
        '
        Me.GridView19.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView19.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView19.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView19.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView19.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView19.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView19.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView19.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView19.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView19.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView19.Appearance.Empty.Options.UseBackColor = True
        Me.GridView19.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView19.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView19.Appearance.EvenRow.Options.UseFont = True
        Me.GridView19.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView19.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView19.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView19.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView19.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView19.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView19.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView19.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView19.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView19.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView19.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView19.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView19.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView19.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView19.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView19.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView19.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView19.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView19.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView19.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView19.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView19.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView19.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView19.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView19.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView19.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView19.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView19.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView19.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView19.Appearance.GroupButton.Options.UseFont = True
        Me.GridView19.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView19.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView19.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView19.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView19.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView19.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView19.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView19.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView19.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView19.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView19.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView19.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView19.Appearance.GroupRow.Options.UseFont = True
        Me.GridView19.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView19.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView19.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView19.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView19.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView19.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView19.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView19.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView19.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView19.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView19.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView19.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView19.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView19.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView19.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView19.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView19.Appearance.OddRow.Options.UseFont = True
        Me.GridView19.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView19.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView19.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView19.Appearance.Preview.Options.UseBackColor = True
        Me.GridView19.Appearance.Preview.Options.UseForeColor = True
        Me.GridView19.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView19.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView19.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView19.Appearance.Row.Options.UseBackColor = True
        Me.GridView19.Appearance.Row.Options.UseFont = True
        Me.GridView19.Appearance.Row.Options.UseForeColor = True
        Me.GridView19.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView19.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView19.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView19.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView19.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView19.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView19.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView19.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView19.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView19.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView19.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView19.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView19.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView19.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView19.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView19.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView19.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView19.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView19.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView19.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView19.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView19.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView19.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView19.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView19.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView19.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView19.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView19.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView19.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView19.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView19.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView19.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView19.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView19.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView19.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView19.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView19.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView19.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView19.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView19.AppearancePrint.Row.Options.UseFont = True
        Me.GridView19.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView19.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView19.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataTransferenciaLojaEntrada, Me.ColQtdeTransferenciaLojaEntrada, Me.ColDataTransferenciaLojaEntradaUnCompra})
        Me.GridView19.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView19.GridControl = Me.gcTransferenciaLojaEntrada
        Me.GridView19.GroupRowHeight = 0
        Me.GridView19.Name = "GridView19"
        Me.GridView19.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView19.OptionsNavigation.UseTabKey = False
        Me.GridView19.OptionsPrint.PrintDetails = True
        Me.GridView19.OptionsPrint.PrintFilterInfo = True
        Me.GridView19.OptionsPrint.PrintPreview = True
        Me.GridView19.OptionsPrint.PrintVertLines = False
        Me.GridView19.OptionsPrint.UsePrintStyles = True
        Me.GridView19.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView19.OptionsView.EnableAppearanceOddRow = True
        Me.GridView19.OptionsView.ShowFooter = True
        Me.GridView19.OptionsView.ShowGroupPanel = False
        Me.GridView19.OptionsView.ShowHorzLines = False
        Me.GridView19.OptionsView.ShowIndicator = False
        Me.GridView19.PaintStyleName = "MixedXP"
        '
        'ColDataTransferenciaLojaEntrada
        '
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaLojaEntrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaEntrada.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaLojaEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaLojaEntrada.Caption = "Data"
        Me.ColDataTransferenciaLojaEntrada.FieldName = "Data"
        Me.ColDataTransferenciaLojaEntrada.Name = "ColDataTransferenciaLojaEntrada"
        Me.ColDataTransferenciaLojaEntrada.OptionsColumn.AllowEdit = False
        Me.ColDataTransferenciaLojaEntrada.OptionsColumn.AllowFocus = False
        Me.ColDataTransferenciaLojaEntrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataTransferenciaLojaEntrada.OptionsColumn.ReadOnly = True
        Me.ColDataTransferenciaLojaEntrada.Visible = True
        Me.ColDataTransferenciaLojaEntrada.VisibleIndex = 0
        Me.ColDataTransferenciaLojaEntrada.Width = 245
        '
        'ColQtdeTransferenciaLojaEntrada
        '
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaEntrada.Caption = "Qtde"
        Me.ColQtdeTransferenciaLojaEntrada.FieldName = "Quantidade"
        Me.ColQtdeTransferenciaLojaEntrada.Name = "ColQtdeTransferenciaLojaEntrada"
        Me.ColQtdeTransferenciaLojaEntrada.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaLojaEntrada.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaLojaEntrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaLojaEntrada.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaLojaEntrada.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColQtdeTransferenciaLojaEntrada.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColQtdeTransferenciaLojaEntrada.Visible = True
        Me.ColQtdeTransferenciaLojaEntrada.VisibleIndex = 1
        Me.ColQtdeTransferenciaLojaEntrada.Width = 244
        '
        'ColDataTransferenciaLojaEntradaUnCompra
        '
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaEntradaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDataTransferenciaLojaEntradaUnCompra.Caption = "Qtde Un. Compra"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
