Partial Public Class FRM_Menu_Fiscal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PbMenuFiscalLX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFC As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCRZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFS As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFSData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFSCRZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFD As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFDData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEspelhoMFDCOO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFD As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTabProd As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMovimentoECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMeioPagamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalIdentificacaoPAFECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFiscalTransferenciaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalMesasEmAberto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFDData As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalArqMFDCOO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTabelaIndiceTecnicoProducao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodoConvenio5795 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalVendasDoPeriodoCotepe0908 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704Data As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLMFCCotepe1704COO As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscal_Antigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFiscal As MenuPAF.MenuFiscal
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PbMenuFiscal_Antigo = New Pelvatra.PowerTouch.PowerButton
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
        Me.PbMenuFiscalMovimentoECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalMeioPagamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTransferenciaMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalMesasEmAberto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalIdentificacaoPAFECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodoConvenio5795 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalVendasDoPeriodoCotepe0908 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTabelaIndiceTecnicoProducao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFiscal = New MenuPAF.MenuFiscal
        Me.SuspendLayout()
        '
        'PbMenuFiscal_Antigo
        '
        Me.PbMenuFiscal_Antigo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdDefault
        Me.PbMenuFiscal_Antigo.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFiscal_Antigo.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFiscal_Antigo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PbMenuFiscal_Antigo.DisabledFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal_Antigo.DisabledGradient = True
        Me.PbMenuFiscal_Antigo.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFiscal_Antigo.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFiscal_Antigo.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal_Antigo.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFiscal_Antigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFiscal_Antigo.DownBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PbMenuFiscal_Antigo.DownFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal_Antigo.DownGradient = True
        Me.PbMenuFiscal_Antigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFiscal_Antigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFiscal_Antigo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PbMenuFiscal_Antigo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdDefault
        Me.PbMenuFiscal_Antigo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFiscal_Antigo.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal_Antigo.Gradient = True
        Me.PbMenuFiscal_Antigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFiscal_Antigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFiscal_Antigo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal_Antigo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdAdjustedPosition
        Me.PbMenuFiscal_Antigo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdSimilarToWindows
        Me.PbMenuFiscal_Antigo.ImageMargins = "5;2;5;5"
        Me.PbMenuFiscal_Antigo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFiscal_Antigo.Location = New System.Drawing.Point(0, 112)
        Me.PbMenuFiscal_Antigo.Menu = True
        Me.PbMenuFiscal_Antigo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdStyle3
        Me.PbMenuFiscal_Antigo.MenuFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal_Antigo.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal_Antigo.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalLX, Me.PbMenuFiscalLMFC, Me.PbMenuFiscalLMFS, Me.PbMenuFiscalEspelhoMFD, Me.PbMenuFiscalArqMFD, Me.PbMenuFiscalTabProd, Me.PbMenuFiscalEstoque, Me.PbMenuFiscalMovimentoECF, Me.PbMenuFiscalMeioPagamento, Me.PbMenuFiscalTransferenciaMesa, Me.PbMenuFiscalMesasEmAberto, Me.PbMenuFiscalIdentificacaoPAFECF, Me.PbMenuFiscalVendasDoPeriodo, Me.PbMenuFiscalTabelaIndiceTecnicoProducao})
        Me.PbMenuFiscal_Antigo.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuFiscal_Antigo.MenuSidebar = True
        Me.PbMenuFiscal_Antigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFiscal_Antigo.MouseInFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal_Antigo.MouseInGradient = True
        Me.PbMenuFiscal_Antigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFiscal_Antigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFiscal_Antigo.Name = "PbMenuFiscal_Antigo"
        Me.PbMenuFiscal_Antigo.ShowDefaultBorder = False
        Me.PbMenuFiscal_Antigo.Size = New System.Drawing.Size(296, 102)
        Me.PbMenuFiscal_Antigo.TabIndex = 436
        Me.PbMenuFiscal_Antigo.TabStop = False
        Me.PbMenuFiscal_Antigo.Text = "Menu Fiscal"
        Me.PbMenuFiscal_Antigo.TextMargins = "0;0;0;0"
        Me.PbMenuFiscal_Antigo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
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
        Me.PbMenuFiscalLMFCCotepe1704COO.Visible = False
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
        Me.PbMenuFiscalEstoque.Text = "Estoque"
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
        'PowerButtonFim
        '
        Me.PowerButtonFim.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdDefault
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButtonFim.DownBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdDefault
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdAdjustedPosition
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdSimilarToWindows
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButtonFim.Location = New System.Drawing.Point(296, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(128, 107)
        Me.PowerButtonFim.TabIndex = 2
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextMargins = "0;0;0;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        '
        'PbMenuFiscal
        '
        Me.PbMenuFiscal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFiscal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdDefault
        Me.PbMenuFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFiscal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFiscal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PbMenuFiscal.DisabledFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal.DisabledGradient = True
        Me.PbMenuFiscal.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFiscal.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFiscal.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFiscal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFiscal.DownBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PbMenuFiscal.DownFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal.DownGradient = True
        Me.PbMenuFiscal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFiscal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFiscal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PbMenuFiscal.ExibirItensECF = False
        Me.PbMenuFiscal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdDefault
        Me.PbMenuFiscal.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal.Gradient = True
        Me.PbMenuFiscal.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFiscal.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFiscal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdAdjustedPosition
        Me.PbMenuFiscal.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdSimilarToWindows
        Me.PbMenuFiscal.ImageMargins = "5;2;5;5"
        Me.PbMenuFiscal.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFiscal.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuFiscal.Menu = True
        Me.PbMenuFiscal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdStyle3
        Me.PbMenuFiscal.MenuFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuFiscal.MenuSidebar = True
        Me.PbMenuFiscal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFiscal.MouseInFont = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold)
        Me.PbMenuFiscal.MouseInGradient = True
        Me.PbMenuFiscal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFiscal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFiscal.Name = "PbMenuFiscal"
        Me.PbMenuFiscal.ShowDefaultBorder = False
        Me.PbMenuFiscal.Size = New System.Drawing.Size(296, 103)
        Me.PbMenuFiscal.TabIndex = 1
        Me.PbMenuFiscal.TabStop = False
        Me.PbMenuFiscal.Text = "&Menu Fiscal"
        Me.PbMenuFiscal.TextMargins = "0;0;0;0"
        Me.PbMenuFiscal.UsarCLS = Nothing
        Me.PbMenuFiscal.UsarECF = Nothing
        Me.PbMenuFiscal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        '
        'FRM_Menu_Fiscal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 103)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMenuFiscal)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PbMenuFiscal_Antigo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Menu_Fiscal"
        Me.Text = ":: PAF-ECF ::"
        Me.ResumeLayout(False)

    End Sub

End Class
