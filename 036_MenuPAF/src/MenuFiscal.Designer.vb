Partial Class MenuFiscal
    Inherits Pelvatra.PowerTouch.PowerButton

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbMenuFiscalLX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFC As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFS As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFD As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFD As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTabProd As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMovimentoECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMeioPagamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTransferenciaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMesasEmAberto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalIdentificacaoPAFECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTabelaIndiceTecnicoProducao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCRZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFSData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFSCRZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFDData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFDCOO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFDData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFDCOO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodoConvenio5795 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodoCotepe0908 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704Data As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704COO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalParam As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEstoqueTotal As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEstoqueParcial As Pelvatra.PowerTouch.PowerButtonMenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PbMenuFiscalLX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFC = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFCData = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFCCRZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFCCotepe1704 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFCCotepe1704Data = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFCCotepe1704COO = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFS = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFSData = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLMFSCRZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEspelhoMFD = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEspelhoMFDData = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEspelhoMFDCOO = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalArqMFD = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalArqMFDData = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalArqMFDCOO = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTabProd = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEstoqueTotal = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalEstoqueParcial = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalMovimentoECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalMeioPagamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTransferenciaMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalMesasEmAberto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalIdentificacaoPAFECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodoConvenio5795 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodoCotepe0908 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTabelaIndiceTecnicoProducao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalParam = New Pelvatra.PowerTouch.PowerButtonMenuItem
        '
        'PbMenuFiscalLX
        '
        Me.PbMenuFiscalLX.Index = 0
        Me.PbMenuFiscalLX.Text = "LX"
        '
        'PbMenuFiscalLMFC
        '
        Me.PbMenuFiscalLMFC.Index = 1
        Me.PbMenuFiscalLMFC.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalLMFCData, Me.PbMenuFiscalLMFCCRZ, Me.PbMenuFiscalLMFCCotepe1704})
        Me.PbMenuFiscalLMFC.Text = "LMFC"
        '
        'PbMenuFiscalLMFCData
        '
        Me.PbMenuFiscalLMFCData.Index = 0
        Me.PbMenuFiscalLMFCData.Text = "Período de Data"
        '
        'PbMenuFiscalLMFCCRZ
        '
        Me.PbMenuFiscalLMFCCRZ.Index = 1
        Me.PbMenuFiscalLMFCCRZ.Text = "Intervalo de CRZ"
        '
        'PbMenuFiscalLMFCCotepe1704
        '
        Me.PbMenuFiscalLMFCCotepe1704.Index = 2
        Me.PbMenuFiscalLMFCCotepe1704.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalLMFCCotepe1704Data, Me.PbMenuFiscalLMFCCotepe1704COO})
        Me.PbMenuFiscalLMFCCotepe1704.Text = "COTEPE 17/04"
        '
        'PbMenuFiscalLMFCCotepe1704Data
        '
        Me.PbMenuFiscalLMFCCotepe1704Data.Index = 0
        Me.PbMenuFiscalLMFCCotepe1704Data.Text = "Período de Data"
        '
        'PbMenuFiscalLMFCCotepe1704COO
        '
        Me.PbMenuFiscalLMFCCotepe1704COO.Index = 1
        Me.PbMenuFiscalLMFCCotepe1704COO.Text = "Intervalo de COO"
        '
        'PbMenuFiscalLMFS
        '
        Me.PbMenuFiscalLMFS.Index = 2
        Me.PbMenuFiscalLMFS.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalLMFSData, Me.PbMenuFiscalLMFSCRZ})
        Me.PbMenuFiscalLMFS.Text = "LMFS"
        '
        'PbMenuFiscalLMFSData
        '
        Me.PbMenuFiscalLMFSData.Index = 0
        Me.PbMenuFiscalLMFSData.Text = "Período de Data"
        '
        'PbMenuFiscalLMFSCRZ
        '
        Me.PbMenuFiscalLMFSCRZ.Index = 1
        Me.PbMenuFiscalLMFSCRZ.Text = "Intervalo de CRZ"
        '
        'PbMenuFiscalEspelhoMFD
        '
        Me.PbMenuFiscalEspelhoMFD.Index = 3
        Me.PbMenuFiscalEspelhoMFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalEspelhoMFDData, Me.PbMenuFiscalEspelhoMFDCOO})
        Me.PbMenuFiscalEspelhoMFD.Text = "Espelho MFD"
        '
        'PbMenuFiscalEspelhoMFDData
        '
        Me.PbMenuFiscalEspelhoMFDData.Index = 0
        Me.PbMenuFiscalEspelhoMFDData.Text = "Período de Data"
        '
        'PbMenuFiscalEspelhoMFDCOO
        '
        Me.PbMenuFiscalEspelhoMFDCOO.Index = 1
        Me.PbMenuFiscalEspelhoMFDCOO.Text = "Intervalo de COO"
        '
        'PbMenuFiscalArqMFD
        '
        Me.PbMenuFiscalArqMFD.Index = 4
        Me.PbMenuFiscalArqMFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalArqMFDData, Me.PbMenuFiscalArqMFDCOO})
        Me.PbMenuFiscalArqMFD.Text = "Arq. MFD"
        '
        'PbMenuFiscalArqMFDData
        '
        Me.PbMenuFiscalArqMFDData.Index = 0
        Me.PbMenuFiscalArqMFDData.Text = "Período de Data"
        '
        'PbMenuFiscalArqMFDCOO
        '
        Me.PbMenuFiscalArqMFDCOO.Index = 1
        Me.PbMenuFiscalArqMFDCOO.Text = "Intervalo de COO"
        '
        'PbMenuFiscalTabProd
        '
        Me.PbMenuFiscalTabProd.Index = 5
        Me.PbMenuFiscalTabProd.Text = "Tab. Prod."
        '
        'PbMenuFiscalEstoque
        '
        Me.PbMenuFiscalEstoque.Index = 6
        Me.PbMenuFiscalEstoque.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalEstoqueTotal, Me.PbMenuFiscalEstoqueParcial})
        Me.PbMenuFiscalEstoque.Text = "Estoque"
        '
        'PbMenuFiscalEstoqueTotal
        '
        Me.PbMenuFiscalEstoqueTotal.Index = 0
        Me.PbMenuFiscalEstoqueTotal.Text = "Estoque Total"
        '
        'PbMenuFiscalEstoqueParcial
        '
        Me.PbMenuFiscalEstoqueParcial.Index = 1
        Me.PbMenuFiscalEstoqueParcial.Text = "Estoque Parcial"
        '
        'PbMenuFiscalMovimentoECF
        '
        Me.PbMenuFiscalMovimentoECF.Index = 7
        Me.PbMenuFiscalMovimentoECF.Text = "Movimento por ECF"
        '
        'PbMenuFiscalMeioPagamento
        '
        Me.PbMenuFiscalMeioPagamento.Index = 8
        Me.PbMenuFiscalMeioPagamento.Text = "Meios de Pagto."
        '
        'PbMenuFiscalTransferenciaMesa
        '
        Me.PbMenuFiscalTransferenciaMesa.Index = 9
        Me.PbMenuFiscalTransferenciaMesa.Text = "Transf. Mesas"
        '
        'PbMenuFiscalMesasEmAberto
        '
        Me.PbMenuFiscalMesasEmAberto.Index = 10
        Me.PbMenuFiscalMesasEmAberto.Text = "Conta(s) de Cliente(s) Aberta(s)"
        '
        'PbMenuFiscalIdentificacaoPAFECF
        '
        Me.PbMenuFiscalIdentificacaoPAFECF.Index = 11
        Me.PbMenuFiscalIdentificacaoPAFECF.Text = "Identificação do PAF-ECF"
        '
        'PbMenuFiscalVendasDoPeriodo
        '
        Me.PbMenuFiscalVendasDoPeriodo.Index = 12
        Me.PbMenuFiscalVendasDoPeriodo.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalVendasDoPeriodoConvenio5795, Me.PbMenuFiscalVendasDoPeriodoCotepe0908})
        Me.PbMenuFiscalVendasDoPeriodo.Text = "Vendas do Período"
        '
        'PbMenuFiscalVendasDoPeriodoConvenio5795
        '
        Me.PbMenuFiscalVendasDoPeriodoConvenio5795.Index = 0
        Me.PbMenuFiscalVendasDoPeriodoConvenio5795.Text = "Convênio 57/95"
        '
        'PbMenuFiscalVendasDoPeriodoCotepe0908
        '
        Me.PbMenuFiscalVendasDoPeriodoCotepe0908.Index = 1
        Me.PbMenuFiscalVendasDoPeriodoCotepe0908.Text = "COTEPE/ICMS 09/08"
        '
        'PbMenuFiscalTabelaIndiceTecnicoProducao
        '
        Me.PbMenuFiscalTabelaIndiceTecnicoProducao.Index = 13
        Me.PbMenuFiscalTabelaIndiceTecnicoProducao.Text = "Tab. Índice Técnico Produção"
        '
        'PbMenuFiscalParam
        '
        Me.PbMenuFiscalParam.Index = 14
        Me.PbMenuFiscalParam.Text = "Parâmetros de Configuração"
        '
        'MenuFiscal
        '
        Me.Menu = True
        Me.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalLX, Me.PbMenuFiscalLMFC, Me.PbMenuFiscalLMFS, Me.PbMenuFiscalEspelhoMFD, Me.PbMenuFiscalArqMFD, Me.PbMenuFiscalTabProd, Me.PbMenuFiscalEstoque, Me.PbMenuFiscalMovimentoECF, Me.PbMenuFiscalMeioPagamento, Me.PbMenuFiscalTransferenciaMesa, Me.PbMenuFiscalMesasEmAberto, Me.PbMenuFiscalIdentificacaoPAFECF, Me.PbMenuFiscalVendasDoPeriodo, Me.PbMenuFiscalTabelaIndiceTecnicoProducao, Me.PbMenuFiscalParam})

    End Sub

#End Region

End Class
