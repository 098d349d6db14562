<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaldaviaMenuFiscal
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuPaf = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLX = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMF = New DevExpress.XtraBars.BarSubItem()
        Me.cboMenuFiscalLMFCompleta = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFCompletaData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFCompletaCRZ = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMFCompletaCotepe1704 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFCompletaCotepe1704Data = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFCompletaCotepe1704COO = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMFSimplificada = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFSimplificadaData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFSimplificadaCRZ = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMFC = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFCData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFCCRZ = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMFCCotepe1704 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFCCotepe1704Data = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFCCotepe1704COO = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalLMFS = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalLMFSData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalLMFSCRZ = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalEspelhoMFD = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalEspelhoMFDData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnbtnMenuFiscalLMFCCotepe1704COO = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalEspelhoMFDDataCV0909 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalEspelhoMFDZ_CV0909 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalEspelhoMFDCoo_CV0909 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalEspelhoMFDTotal_CV0909 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubMenuFiscalMF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalArqMFData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalArqMFCOO = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalArqMFRZ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalArqMFTotal = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalArqMFD = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalArqMFDData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalArqMFDCOO = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalTabProd = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalEstoque = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalEstoqueTotal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalEstoqueParcial = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalMovimentoECF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalMeioPagamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalTransferenciaMesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalMesasEmAberto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalIdentificacaoPAFECF = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalVendasDoPeriodo = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalVendasDoPeriodoConvenio5795 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalVendasDoPeriodoCotepe0908 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalTabelaIndiceTecnicoProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalParam = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalDAVEmitidos = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalDAVEmitidosRelatorio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalDAVArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.cboRegistroPAFECF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalRegistroPAFECFEstoqueTotal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRegistroPAFECFEstoqueParcial = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalArqMF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalMF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemColorPickEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bmrMenu
        '
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuPaf, Me.btnMenuFiscalLX, Me.cboMenuFiscalLMF, Me.cboMenuFiscalLMFCompleta, Me.btnMenuFiscalLMFCompletaData, Me.btnMenuFiscalLMFCompletaCRZ, Me.cboMenuFiscalLMFCompletaCotepe1704, Me.cboMenuFiscalLMFSimplificada, Me.btnMenuFiscalLMFSimplificadaData, Me.btnMenuFiscalLMFSimplificadaCRZ, Me.cboMenuFiscalLMFC, Me.btnMenuFiscalLMFCData, Me.btnMenuFiscalLMFCCRZ, Me.cboMenuFiscalLMFS, Me.cboMenuFiscalLMFCCotepe1704, Me.btnMenuFiscalLMFCCotepe1704Data, Me.btnMenuFiscalLMFCCotepe1704COO, Me.btnMenuFiscalLMFSData, Me.btnMenuFiscalLMFSCRZ, Me.cboMenuFiscalEspelhoMFD, Me.btnMenuFiscalEspelhoMFDData, Me.btnbtnMenuFiscalLMFCCotepe1704COO, Me.cboMenuFiscalArqMFD, Me.btnMenuFiscalArqMFDData, Me.btnMenuFiscalArqMFDCOO, Me.btnMenuFiscalTabProd, Me.cboMenuFiscalEstoque, Me.btnMenuFiscalEstoqueTotal, Me.btnMenuFiscalEstoqueParcial, Me.btnMenuFiscalMovimentoECF, Me.btnMenuFiscalMeioPagamento, Me.btnMenuFiscalTransferenciaMesa, Me.btnMenuFiscalMesasEmAberto, Me.btnMenuFiscalIdentificacaoPAFECF, Me.cboMenuFiscalVendasDoPeriodo, Me.btnMenuFiscalVendasDoPeriodoConvenio5795, Me.btnMenuFiscalVendasDoPeriodoCotepe0908, Me.btnMenuFiscalTabelaIndiceTecnicoProducao, Me.btnMenuFiscalParam, Me.cboMenuFiscalDAVEmitidos, Me.btnMenuFiscalDAVEmitidosRelatorio, Me.btnMenuFiscalDAVArquivo, Me.BarButtonItem1, Me.btnMenuFiscalLMFCompletaCotepe1704Data, Me.btnMenuFiscalLMFCompletaCotepe1704COO, Me.cboMenuFiscalArqMF, Me.btnMenuFiscalMF, Me.BarSubItem6, Me.btnSubMenuFiscalMF, Me.btnMenuFiscalArqMFData, Me.btnMenuFiscalArqMFCOO, Me.BarEditItem1, Me.cboRegistroPAFECF, Me.btnMenuFiscalRegistroPAFECFEstoqueTotal, Me.btnMenuFiscalRegistroPAFECFEstoqueParcial, Me.btnMenuFiscalArqMFRZ, Me.btnMenuFiscalArqMFTotal, Me.BarButtonItem3, Me.BarSubItem7, Me.BarButtonItem4, Me.BarSubItem8, Me.btnMenuFiscalEspelhoMFDDataCV0909, Me.btnMenuFiscalEspelhoMFDZ_CV0909, Me.btnMenuFiscalEspelhoMFDCoo_CV0909, Me.btnMenuFiscalEspelhoMFDTotal_CV0909})
        Me.bmrMenu.MaxItemId = 35
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorPickEdit1})
        '
        'barMenu
        '
        Me.barMenu.BarName = "Tools"
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuPaf)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        Me.barMenu.Visible = False
        '
        'cboMenuPaf
        '
        Me.cboMenuPaf.Caption = "Menu F&iscal"
        Me.cboMenuPaf.Id = 1
        Me.cboMenuPaf.ImageIndex = 0
        Me.cboMenuPaf.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuPaf.ItemAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuPaf.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLX), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMF), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFC), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFS), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalEspelhoMFD), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSubMenuFiscalMF), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalArqMFD), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalTabProd), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalMovimentoECF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalMeioPagamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalTransferenciaMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalMesasEmAberto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalIdentificacaoPAFECF), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalVendasDoPeriodo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalTabelaIndiceTecnicoProducao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalParam), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalDAVEmitidos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboRegistroPAFECF)})
        Me.cboMenuPaf.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuPaf.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuPaf.Name = "cboMenuPaf"
        Me.cboMenuPaf.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuFiscalLX
        '
        Me.btnMenuFiscalLX.Caption = "LX"
        Me.btnMenuFiscalLX.Id = 2
        Me.btnMenuFiscalLX.Name = "btnMenuFiscalLX"
        '
        'cboMenuFiscalLMF
        '
        Me.cboMenuFiscalLMF.Caption = "LMF"
        Me.cboMenuFiscalLMF.Id = 3
        Me.cboMenuFiscalLMF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCompleta), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFSimplificada)})
        Me.cboMenuFiscalLMF.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMF.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMF.Name = "cboMenuFiscalLMF"
        '
        'cboMenuFiscalLMFCompleta
        '
        Me.cboMenuFiscalLMFCompleta.Caption = "Completa"
        Me.cboMenuFiscalLMFCompleta.Id = 4
        Me.cboMenuFiscalLMFCompleta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCompletaData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCompletaCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCompletaCotepe1704)})
        Me.cboMenuFiscalLMFCompleta.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMFCompleta.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMFCompleta.Name = "cboMenuFiscalLMFCompleta"
        '
        'btnMenuFiscalLMFCompletaData
        '
        Me.btnMenuFiscalLMFCompletaData.Caption = "Período de Data"
        Me.btnMenuFiscalLMFCompletaData.Id = 5
        Me.btnMenuFiscalLMFCompletaData.Name = "btnMenuFiscalLMFCompletaData"
        '
        'btnMenuFiscalLMFCompletaCRZ
        '
        Me.btnMenuFiscalLMFCompletaCRZ.Caption = "Intervalo de CRZ"
        Me.btnMenuFiscalLMFCompletaCRZ.Id = 6
        Me.btnMenuFiscalLMFCompletaCRZ.Name = "btnMenuFiscalLMFCompletaCRZ"
        '
        'cboMenuFiscalLMFCompletaCotepe1704
        '
        Me.cboMenuFiscalLMFCompletaCotepe1704.Caption = "COTEPE 17/04"
        Me.cboMenuFiscalLMFCompletaCotepe1704.Id = 7
        Me.cboMenuFiscalLMFCompletaCotepe1704.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCompletaCotepe1704Data), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCompletaCotepe1704COO)})
        Me.cboMenuFiscalLMFCompletaCotepe1704.Name = "cboMenuFiscalLMFCompletaCotepe1704"
        '
        'btnMenuFiscalLMFCompletaCotepe1704Data
        '
        Me.btnMenuFiscalLMFCompletaCotepe1704Data.Caption = "Período de Data"
        Me.btnMenuFiscalLMFCompletaCotepe1704Data.Id = 8
        Me.btnMenuFiscalLMFCompletaCotepe1704Data.Name = "btnMenuFiscalLMFCompletaCotepe1704Data"
        '
        'btnMenuFiscalLMFCompletaCotepe1704COO
        '
        Me.btnMenuFiscalLMFCompletaCotepe1704COO.Caption = "Intervalo de COO"
        Me.btnMenuFiscalLMFCompletaCotepe1704COO.Id = 9
        Me.btnMenuFiscalLMFCompletaCotepe1704COO.Name = "btnMenuFiscalLMFCompletaCotepe1704COO"
        '
        'cboMenuFiscalLMFSimplificada
        '
        Me.cboMenuFiscalLMFSimplificada.Caption = "Simplificada"
        Me.cboMenuFiscalLMFSimplificada.Id = 10
        Me.cboMenuFiscalLMFSimplificada.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFSimplificadaData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFSimplificadaCRZ)})
        Me.cboMenuFiscalLMFSimplificada.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMFSimplificada.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMFSimplificada.Name = "cboMenuFiscalLMFSimplificada"
        '
        'btnMenuFiscalLMFSimplificadaData
        '
        Me.btnMenuFiscalLMFSimplificadaData.Caption = "Período de Data"
        Me.btnMenuFiscalLMFSimplificadaData.Id = 11
        Me.btnMenuFiscalLMFSimplificadaData.Name = "btnMenuFiscalLMFSimplificadaData"
        '
        'btnMenuFiscalLMFSimplificadaCRZ
        '
        Me.btnMenuFiscalLMFSimplificadaCRZ.Caption = "Intervalo de CRZ"
        Me.btnMenuFiscalLMFSimplificadaCRZ.Id = 12
        Me.btnMenuFiscalLMFSimplificadaCRZ.Name = "btnMenuFiscalLMFSimplificadaCRZ"
        '
        'cboMenuFiscalLMFC
        '
        Me.cboMenuFiscalLMFC.Caption = "LMFC"
        Me.cboMenuFiscalLMFC.Id = 13
        Me.cboMenuFiscalLMFC.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.cboMenuFiscalLMFC.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMFC.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMFC.Name = "cboMenuFiscalLMFC"
        Me.cboMenuFiscalLMFC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalLMFCData
        '
        Me.btnMenuFiscalLMFCData.Caption = "Período de Data"
        Me.btnMenuFiscalLMFCData.Id = 14
        Me.btnMenuFiscalLMFCData.Name = "btnMenuFiscalLMFCData"
        '
        'btnMenuFiscalLMFCCRZ
        '
        Me.btnMenuFiscalLMFCCRZ.Caption = "Intervalo de CRZ"
        Me.btnMenuFiscalLMFCCRZ.Id = 15
        Me.btnMenuFiscalLMFCCRZ.Name = "btnMenuFiscalLMFCCRZ"
        '
        'cboMenuFiscalLMFCCotepe1704
        '
        Me.cboMenuFiscalLMFCCotepe1704.Caption = "COTEPE 17/04"
        Me.cboMenuFiscalLMFCCotepe1704.Id = 16
        Me.cboMenuFiscalLMFCCotepe1704.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCotepe1704Data), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCotepe1704COO)})
        Me.cboMenuFiscalLMFCCotepe1704.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMFCCotepe1704.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMFCCotepe1704.Name = "cboMenuFiscalLMFCCotepe1704"
        '
        'btnMenuFiscalLMFCCotepe1704Data
        '
        Me.btnMenuFiscalLMFCCotepe1704Data.Caption = "Período de Data"
        Me.btnMenuFiscalLMFCCotepe1704Data.Id = 17
        Me.btnMenuFiscalLMFCCotepe1704Data.Name = "btnMenuFiscalLMFCCotepe1704Data"
        '
        'btnMenuFiscalLMFCCotepe1704COO
        '
        Me.btnMenuFiscalLMFCCotepe1704COO.Caption = "Intervalo de COO"
        Me.btnMenuFiscalLMFCCotepe1704COO.Id = 18
        Me.btnMenuFiscalLMFCCotepe1704COO.Name = "btnMenuFiscalLMFCCotepe1704COO"
        '
        'cboMenuFiscalLMFS
        '
        Me.cboMenuFiscalLMFS.Caption = "LMFS"
        Me.cboMenuFiscalLMFS.Id = 19
        Me.cboMenuFiscalLMFS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFSData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFSCRZ)})
        Me.cboMenuFiscalLMFS.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalLMFS.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalLMFS.Name = "cboMenuFiscalLMFS"
        Me.cboMenuFiscalLMFS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalLMFSData
        '
        Me.btnMenuFiscalLMFSData.Caption = "Período de Data"
        Me.btnMenuFiscalLMFSData.Id = 20
        Me.btnMenuFiscalLMFSData.Name = "btnMenuFiscalLMFSData"
        '
        'btnMenuFiscalLMFSCRZ
        '
        Me.btnMenuFiscalLMFSCRZ.Caption = "Intervalo de CRZ"
        Me.btnMenuFiscalLMFSCRZ.Id = 21
        Me.btnMenuFiscalLMFSCRZ.Name = "btnMenuFiscalLMFSCRZ"
        '
        'cboMenuFiscalEspelhoMFD
        '
        Me.cboMenuFiscalEspelhoMFD.Caption = "Espelho MFD"
        Me.cboMenuFiscalEspelhoMFD.Id = 22
        Me.cboMenuFiscalEspelhoMFD.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalEspelhoMFDData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnbtnMenuFiscalLMFCCotepe1704COO), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalEspelhoMFDDataCV0909, "Período de Data (Conv. 09/09)"), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalEspelhoMFDZ_CV0909, "Redução Z (Conv. 09/09)"), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalEspelhoMFDCoo_CV0909, "Intervalo de COO (Conv. 09/09)"), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalEspelhoMFDTotal_CV0909, "Total (Conv. 09/09)")})
        Me.cboMenuFiscalEspelhoMFD.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalEspelhoMFD.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalEspelhoMFD.Name = "cboMenuFiscalEspelhoMFD"
        Me.cboMenuFiscalEspelhoMFD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalEspelhoMFDData
        '
        Me.btnMenuFiscalEspelhoMFDData.Caption = "Período de Data"
        Me.btnMenuFiscalEspelhoMFDData.Id = 23
        Me.btnMenuFiscalEspelhoMFDData.Name = "btnMenuFiscalEspelhoMFDData"
        '
        'btnbtnMenuFiscalLMFCCotepe1704COO
        '
        Me.btnbtnMenuFiscalLMFCCotepe1704COO.Caption = "Intervalo de COO"
        Me.btnbtnMenuFiscalLMFCCotepe1704COO.Id = 24
        Me.btnbtnMenuFiscalLMFCCotepe1704COO.Name = "btnbtnMenuFiscalLMFCCotepe1704COO"
        '
        'btnMenuFiscalEspelhoMFDDataCV0909
        '
        Me.btnMenuFiscalEspelhoMFDDataCV0909.Caption = "Período de Data"
        Me.btnMenuFiscalEspelhoMFDDataCV0909.Id = 31
        Me.btnMenuFiscalEspelhoMFDDataCV0909.Name = "btnMenuFiscalEspelhoMFDDataCV0909"
        '
        'btnMenuFiscalEspelhoMFDZ_CV0909
        '
        Me.btnMenuFiscalEspelhoMFDZ_CV0909.Caption = "BarButtonItem6"
        Me.btnMenuFiscalEspelhoMFDZ_CV0909.Id = 32
        Me.btnMenuFiscalEspelhoMFDZ_CV0909.Name = "btnMenuFiscalEspelhoMFDZ_CV0909"
        '
        'btnMenuFiscalEspelhoMFDCoo_CV0909
        '
        Me.btnMenuFiscalEspelhoMFDCoo_CV0909.Caption = "Total"
        Me.btnMenuFiscalEspelhoMFDCoo_CV0909.Id = 33
        Me.btnMenuFiscalEspelhoMFDCoo_CV0909.Name = "btnMenuFiscalEspelhoMFDCoo_CV0909"
        '
        'btnMenuFiscalEspelhoMFDTotal_CV0909
        '
        Me.btnMenuFiscalEspelhoMFDTotal_CV0909.Caption = "Total"
        Me.btnMenuFiscalEspelhoMFDTotal_CV0909.Id = 34
        Me.btnMenuFiscalEspelhoMFDTotal_CV0909.Name = "btnMenuFiscalEspelhoMFDTotal_CV0909"
        '
        'btnSubMenuFiscalMF
        '
        Me.btnSubMenuFiscalMF.AccessibleDescription = ""
        Me.btnSubMenuFiscalMF.Caption = "Arq. MF"
        Me.btnSubMenuFiscalMF.Id = 28
        Me.btnSubMenuFiscalMF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalArqMFData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalArqMFCOO), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalArqMFRZ, "Intervalo de RZ (Conv. 09/09)"), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.btnMenuFiscalArqMFTotal, "Total (Conv. 09/09)")})
        Me.btnSubMenuFiscalMF.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnSubMenuFiscalMF.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnSubMenuFiscalMF.Name = "btnSubMenuFiscalMF"
        '
        'btnMenuFiscalArqMFData
        '
        Me.btnMenuFiscalArqMFData.Caption = "Período de Data"
        Me.btnMenuFiscalArqMFData.Id = 29
        Me.btnMenuFiscalArqMFData.Name = "btnMenuFiscalArqMFData"
        '
        'btnMenuFiscalArqMFCOO
        '
        Me.btnMenuFiscalArqMFCOO.Caption = "Intervalo de COO"
        Me.btnMenuFiscalArqMFCOO.Id = 30
        Me.btnMenuFiscalArqMFCOO.Name = "btnMenuFiscalArqMFCOO"
        '
        'btnMenuFiscalArqMFRZ
        '
        Me.btnMenuFiscalArqMFRZ.Caption = "Intervalo de RZ"
        Me.btnMenuFiscalArqMFRZ.Id = 25
        Me.btnMenuFiscalArqMFRZ.Name = "btnMenuFiscalArqMFRZ"
        '
        'btnMenuFiscalArqMFTotal
        '
        Me.btnMenuFiscalArqMFTotal.Caption = "Total"
        Me.btnMenuFiscalArqMFTotal.Id = 26
        Me.btnMenuFiscalArqMFTotal.Name = "btnMenuFiscalArqMFTotal"
        '
        'cboMenuFiscalArqMFD
        '
        Me.cboMenuFiscalArqMFD.AccessibleDescription = ""
        Me.cboMenuFiscalArqMFD.Caption = "Arq. MFD"
        Me.cboMenuFiscalArqMFD.Id = 25
        Me.cboMenuFiscalArqMFD.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalArqMFDData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalArqMFDCOO)})
        Me.cboMenuFiscalArqMFD.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalArqMFD.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalArqMFD.Name = "cboMenuFiscalArqMFD"
        '
        'btnMenuFiscalArqMFDData
        '
        Me.btnMenuFiscalArqMFDData.Caption = "Período de Data"
        Me.btnMenuFiscalArqMFDData.Id = 26
        Me.btnMenuFiscalArqMFDData.Name = "btnMenuFiscalArqMFDData"
        '
        'btnMenuFiscalArqMFDCOO
        '
        Me.btnMenuFiscalArqMFDCOO.Caption = "Intervalo de COO"
        Me.btnMenuFiscalArqMFDCOO.Id = 37
        Me.btnMenuFiscalArqMFDCOO.Name = "btnMenuFiscalArqMFDCOO"
        '
        'btnMenuFiscalTabProd
        '
        Me.btnMenuFiscalTabProd.Caption = "Tab. Prod."
        Me.btnMenuFiscalTabProd.Id = 31
        Me.btnMenuFiscalTabProd.Name = "btnMenuFiscalTabProd"
        Me.btnMenuFiscalTabProd.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cboMenuFiscalEstoque
        '
        Me.cboMenuFiscalEstoque.Caption = "Estoque"
        Me.cboMenuFiscalEstoque.Id = 32
        Me.cboMenuFiscalEstoque.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalEstoqueTotal), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalEstoqueParcial)})
        Me.cboMenuFiscalEstoque.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalEstoque.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalEstoque.Name = "cboMenuFiscalEstoque"
        Me.cboMenuFiscalEstoque.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalEstoqueTotal
        '
        Me.btnMenuFiscalEstoqueTotal.Caption = "Estoque Total"
        Me.btnMenuFiscalEstoqueTotal.Id = 33
        Me.btnMenuFiscalEstoqueTotal.Name = "btnMenuFiscalEstoqueTotal"
        '
        'btnMenuFiscalEstoqueParcial
        '
        Me.btnMenuFiscalEstoqueParcial.Caption = "Estoque Parcial"
        Me.btnMenuFiscalEstoqueParcial.Id = 34
        Me.btnMenuFiscalEstoqueParcial.Name = "btnMenuFiscalEstoqueParcial"
        '
        'btnMenuFiscalMovimentoECF
        '
        Me.btnMenuFiscalMovimentoECF.Caption = "Movimento por ECF"
        Me.btnMenuFiscalMovimentoECF.Id = 35
        Me.btnMenuFiscalMovimentoECF.Name = "btnMenuFiscalMovimentoECF"
        Me.btnMenuFiscalMovimentoECF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalMeioPagamento
        '
        Me.btnMenuFiscalMeioPagamento.Caption = "Meios de Pagto."
        Me.btnMenuFiscalMeioPagamento.Id = 36
        Me.btnMenuFiscalMeioPagamento.Name = "btnMenuFiscalMeioPagamento"
        Me.btnMenuFiscalMeioPagamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalTransferenciaMesa
        '
        Me.btnMenuFiscalTransferenciaMesa.Caption = "Transf. Mesas"
        Me.btnMenuFiscalTransferenciaMesa.Id = 37
        Me.btnMenuFiscalTransferenciaMesa.Name = "btnMenuFiscalTransferenciaMesa"
        '
        'btnMenuFiscalMesasEmAberto
        '
        Me.btnMenuFiscalMesasEmAberto.Caption = "Conta(s) de Cliente(s) Aberta(s)"
        Me.btnMenuFiscalMesasEmAberto.Id = 38
        Me.btnMenuFiscalMesasEmAberto.Name = "btnMenuFiscalMesasEmAberto"
        Me.btnMenuFiscalMesasEmAberto.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalIdentificacaoPAFECF
        '
        Me.btnMenuFiscalIdentificacaoPAFECF.Caption = "Identificação do PAF-ECF"
        Me.btnMenuFiscalIdentificacaoPAFECF.Id = 39
        Me.btnMenuFiscalIdentificacaoPAFECF.Name = "btnMenuFiscalIdentificacaoPAFECF"
        '
        'cboMenuFiscalVendasDoPeriodo
        '
        Me.cboMenuFiscalVendasDoPeriodo.Caption = "Vendas do Período"
        Me.cboMenuFiscalVendasDoPeriodo.Id = 40
        Me.cboMenuFiscalVendasDoPeriodo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalVendasDoPeriodoConvenio5795), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalVendasDoPeriodoCotepe0908)})
        Me.cboMenuFiscalVendasDoPeriodo.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalVendasDoPeriodo.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalVendasDoPeriodo.Name = "cboMenuFiscalVendasDoPeriodo"
        '
        'btnMenuFiscalVendasDoPeriodoConvenio5795
        '
        Me.btnMenuFiscalVendasDoPeriodoConvenio5795.Caption = "Convênio 57/95"
        Me.btnMenuFiscalVendasDoPeriodoConvenio5795.Id = 41
        Me.btnMenuFiscalVendasDoPeriodoConvenio5795.Name = "btnMenuFiscalVendasDoPeriodoConvenio5795"
        '
        'btnMenuFiscalVendasDoPeriodoCotepe0908
        '
        Me.btnMenuFiscalVendasDoPeriodoCotepe0908.Caption = "COTEPE/ICMS 09/08"
        Me.btnMenuFiscalVendasDoPeriodoCotepe0908.Id = 42
        Me.btnMenuFiscalVendasDoPeriodoCotepe0908.Name = "btnMenuFiscalVendasDoPeriodoCotepe0908"
        '
        'btnMenuFiscalTabelaIndiceTecnicoProducao
        '
        Me.btnMenuFiscalTabelaIndiceTecnicoProducao.Caption = "Tab. Índice Técnico Produção"
        Me.btnMenuFiscalTabelaIndiceTecnicoProducao.Id = 43
        Me.btnMenuFiscalTabelaIndiceTecnicoProducao.Name = "btnMenuFiscalTabelaIndiceTecnicoProducao"
        '
        'btnMenuFiscalParam
        '
        Me.btnMenuFiscalParam.Caption = "Parâmetros de Configuração"
        Me.btnMenuFiscalParam.Id = 44
        Me.btnMenuFiscalParam.Name = "btnMenuFiscalParam"
        '
        'cboMenuFiscalDAVEmitidos
        '
        Me.cboMenuFiscalDAVEmitidos.Caption = "Cotação de Vendas Emitidos"
        Me.cboMenuFiscalDAVEmitidos.Id = 45
        Me.cboMenuFiscalDAVEmitidos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVEmitidosRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVArquivo)})
        Me.cboMenuFiscalDAVEmitidos.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuFiscalDAVEmitidos.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuFiscalDAVEmitidos.Name = "cboMenuFiscalDAVEmitidos"
        Me.cboMenuFiscalDAVEmitidos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalDAVEmitidosRelatorio
        '
        Me.btnMenuFiscalDAVEmitidosRelatorio.Caption = "Relatório Gerencial"
        Me.btnMenuFiscalDAVEmitidosRelatorio.Id = 46
        Me.btnMenuFiscalDAVEmitidosRelatorio.Name = "btnMenuFiscalDAVEmitidosRelatorio"
        '
        'btnMenuFiscalDAVArquivo
        '
        Me.btnMenuFiscalDAVArquivo.Caption = "Arquivo Eletrônico"
        Me.btnMenuFiscalDAVArquivo.Id = 47
        Me.btnMenuFiscalDAVArquivo.Name = "btnMenuFiscalDAVArquivo"
        '
        'cboRegistroPAFECF
        '
        Me.cboRegistroPAFECF.Caption = "Registro do PAF-ECF"
        Me.cboRegistroPAFECF.Id = 22
        Me.cboRegistroPAFECF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRegistroPAFECFEstoqueTotal), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRegistroPAFECFEstoqueParcial)})
        Me.cboRegistroPAFECF.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboRegistroPAFECF.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboRegistroPAFECF.Name = "cboRegistroPAFECF"
        '
        'btnMenuFiscalRegistroPAFECFEstoqueTotal
        '
        Me.btnMenuFiscalRegistroPAFECFEstoqueTotal.Caption = "Estoque Total"
        Me.btnMenuFiscalRegistroPAFECFEstoqueTotal.Id = 23
        Me.btnMenuFiscalRegistroPAFECFEstoqueTotal.Name = "btnMenuFiscalRegistroPAFECFEstoqueTotal"
        '
        'btnMenuFiscalRegistroPAFECFEstoqueParcial
        '
        Me.btnMenuFiscalRegistroPAFECFEstoqueParcial.Caption = "Estoque Parcial"
        Me.btnMenuFiscalRegistroPAFECFEstoqueParcial.Id = 24
        Me.btnMenuFiscalRegistroPAFECFEstoqueParcial.Name = "btnMenuFiscalRegistroPAFECFEstoqueParcial"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(541, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 23)
        Me.barDockControlBottom.Size = New System.Drawing.Size(541, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(541, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 0)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Período Data"
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'cboMenuFiscalArqMF
        '
        Me.cboMenuFiscalArqMF.Caption = "Arq. MF"
        Me.cboMenuFiscalArqMF.Id = 15
        Me.cboMenuFiscalArqMF.Name = "cboMenuFiscalArqMF"
        '
        'btnMenuFiscalMF
        '
        Me.btnMenuFiscalMF.Caption = "Arq. MF"
        Me.btnMenuFiscalMF.Id = 16
        Me.btnMenuFiscalMF.Name = "btnMenuFiscalMF"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "BarSubItem6"
        Me.BarSubItem6.Id = 17
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemColorPickEdit1
        Me.BarEditItem1.Id = 21
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemColorPickEdit1
        '
        Me.RepositoryItemColorPickEdit1.AutoHeight = False
        Me.RepositoryItemColorPickEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorPickEdit1.Name = "RepositoryItemColorPickEdit1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Convênio 0909"
        Me.BarButtonItem3.Id = 27
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Convênio 0909"
        Me.BarSubItem7.Id = 28
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Convênio 09/09"
        Me.BarButtonItem4.Id = 29
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Convênio 09/09"
        Me.BarSubItem8.Id = 30
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "LMFC"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem1.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Período de Data"
        Me.BarButtonItem2.Id = 7
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "LMFC"
        Me.BarSubItem2.Id = 6
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "LMFC"
        Me.BarSubItem3.Id = 6
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.BarSubItem3.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem3.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem3.Name = "BarSubItem3"
        Me.BarSubItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "LMFC"
        Me.BarSubItem4.Id = 6
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.BarSubItem4.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem4.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem4.Name = "BarSubItem4"
        Me.BarSubItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "LMFC"
        Me.BarSubItem5.Id = 6
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLMFCCRZ), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalLMFCCotepe1704)})
        Me.BarSubItem5.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem5.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem5.Name = "BarSubItem5"
        Me.BarSubItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'TaldaviaMenuFiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "TaldaviaMenuFiscal"
        Me.Size = New System.Drawing.Size(541, 23)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLX As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMFC As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFCCRZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMFCCotepe1704 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCCotepe1704Data As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMFS As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCCotepe1704COO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFSData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFSCRZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalEspelhoMFD As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalEspelhoMFDData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnbtnMenuFiscalLMFCCotepe1704COO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalArqMFD As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalArqMFDData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalArqMFDCOO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalTabProd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalEstoque As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalEstoqueTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalEstoqueParcial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalMovimentoECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalMeioPagamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalTransferenciaMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalMesasEmAberto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalIdentificacaoPAFECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalVendasDoPeriodo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalVendasDoPeriodoConvenio5795 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalVendasDoPeriodoCotepe0908 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalTabelaIndiceTecnicoProducao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalParam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalDAVEmitidos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalDAVEmitidosRelatorio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalDAVArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuFiscalLMFCompleta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCompletaData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMFSimplificada As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCompletaCRZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalLMFCompletaCotepe1704 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalLMFCompletaCotepe1704Data As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFCompletaCotepe1704COO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFSimplificadaData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalLMFSimplificadaCRZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalMF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuFiscalArqMF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnSubMenuFiscalMF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalArqMFData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalArqMFCOO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemColorPickEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents cboRegistroPAFECF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalRegistroPAFECFEstoqueTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRegistroPAFECFEstoqueParcial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalArqMFRZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalArqMFTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalEspelhoMFDDataCV0909 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalEspelhoMFDZ_CV0909 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalEspelhoMFDCoo_CV0909 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalEspelhoMFDTotal_CV0909 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem

End Class
