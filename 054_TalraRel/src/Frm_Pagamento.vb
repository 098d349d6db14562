' Holds the state of a payment form built on DevExpress XtraForm: identifiers of the sale, the
' subtotal, discount, surcharge and total amounts, a contingency flag, the amount entered for each
' payment method, and the flags the form uses to track which payment methods were chosen and which
' steps have run. The properties only store and return values and never check or derive anything,
' so callers must set the totals so that they agree with each other. Control fields are declared
' WithEvents so that event handlers can attach to them with Handles clauses.
Imports TalraRel.ClassesDraveDex.NotaFiscalNFCe
Imports DevExpress.XtraCharts
Imports Fidelidade
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports TalraRel.ClassesDraveDex
Imports DevExpress.XtraEditors
Imports TalraRel.Frm_Planomesa


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "propriedades"
    ''' <summary>
    ''' Backing field for GuidVenda; stays Nothing until a caller assigns it, because no constructor
    ''' logic sets it here.
    ''' </summary>
    Private _GuidVenda As GUIDVenda
    Private _valorSubtotalNFe As Decimal
    Private _valorDesconto As Decimal
    Private _valorAcrescimo As Decimal

    ''' <summary>
    ''' The total is stored exactly as it is set. The subtotal, ValorDesconto and ValorAcrescimo are
    ''' never added up here, so any change to one of them must be followed by setting ValorTotal
    ''' again.
    ''' </summary>
    Private _valorTotal As Decimal
    Private _ModoContingencia As Boolean
    Private _CodigoLojaNFe As String
    ''' <summary>
    ''' Stays Nothing until the frmCalculadora property is first read; nothing else here creates the
    ''' calculator.
    ''' </summary>
    Private m_frmCalculadora As Frm_Calculadora

    Public ImprimirSaldoFidelidade As Boolean

    Public Property ModoContingencia As Boolean
        Get
            Return _ModoContingencia
        End Get
        Set(value As Boolean)
            _ModoContingencia = value
        End Set
    End Property

    Public Property GuidVenda As GUIDVenda
        Get
            Return _GuidVenda
        End Get
        Set(value As GUIDVenda)
            _GuidVenda = value
        End Set
    End Property

    Public Property ValorSubtotalNFe As Decimal
        Get
            Return _valorSubtotalNFe
        End Get
        Set(value As Decimal)
            _valorSubtotalNFe = value
        End Set
    End Property

    Public Property ValorDesconto As Decimal
        Get
            Return _valorDesconto
        End Get
        Set(value As Decimal)
            _valorDesconto = value
        End Set
    End Property

    Public Property ValorAcrescimo As Decimal
        Get
            Return _valorAcrescimo
        End Get
        Set(value As Decimal)
            _valorAcrescimo = value
        End Set
    End Property

    Public Property ValorTotal As Decimal
        Get
            Return _valorTotal
        End Get
        Set(value As Decimal)
            _valorTotal = value
        End Set
    End Property

    Public Property CodigoLojaNFe As String
        Get
            Return _CodigoLojaNFe
        End Get
        Set(value As String)
            _CodigoLojaNFe = value
        End Set
    End Property

    ''' <summary>
    ''' Creates the calculator on the first read and returns that same instance on every later read.
    ''' The field is never cleared here, so one calculator form is reused for as long as this form
    ''' lives.
    ''' </summary>
    Private ReadOnly Property frmCalculadora As Frm_Calculadora
        Get
            If m_frmCalculadora Is Nothing Then
                m_frmCalculadora = New Frm_Calculadora()
            End If
            Return m_frmCalculadora
        End Get
    End Property

    ''' <summary>
    ''' Wraps _GuidVendaGravar, which is also a public field further down. Code can write the field
    ''' directly and skip this property, and both routes hold the same value.
    ''' </summary>
    Public Property GuidVendaGravar As Guid
        Get
            Return _GuidVendaGravar
        End Get
        Set(value As Guid)
            _GuidVendaGravar = value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, so the compiler supplies a hidden backing field and the value defaults to
    ''' 0 until set.
    ''' </summary>
    Public Property ValorAcrescimoFracionado As Decimal

    Private _ValorDescontoOriginalEntrega As String

    ''' <summary>
    ''' Kept as String, unlike the Decimal ValorDesconto, so a caller must parse it before doing any
    ''' arithmetic with it.
    ''' </summary>
    Public Property ValorDescontoOriginalEntrega As String
        Get
            Return _ValorDescontoOriginalEntrega
        End Get
        Set(value As String)
            _ValorDescontoOriginalEntrega = value
        End Set
    End Property


    'Para o NFC-e

    Public Property Combo As RenbeTia.Combo



    ''' <summary>
    ''' Nothing until the caller assigns it; any use before assignment would dereference a null
    ''' reference.
    ''' </summary>
    Public Property FidelidadeWebMetodos As FidelidadeWebClasses.FidelidadeWebMetodos

    ' Vai ser passado o form q chamou o form de parametrizações por referência, para executar algumas ações ( como  não mostrar algumas telas e tal!)
    Public Property FRM_Balcao_Touch As Frm_Balcao_Touch

#End Region

#Region "PAGAMENTO SIMPLES"

    Public pedidoTopay As Boolean

    Private m_GerarBNF As Boolean

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new button detaches the Handles-bound
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BtnFimTouch As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents btnFinaliza As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDinheiroTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChequeTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCartaoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHiperCardTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTefTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTicketTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCValeTouch As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level means Private. This flag and the others declared the same way default to
    ''' False.
    ''' </summary>
    Dim CancCupomFiscalTEF As Boolean

    ''' <summary>
    ''' The number of people for card splitting is kept as text, so it must be converted before any
    ''' arithmetic. QuantosF2 below is a Double, so counts here use mixed types.
    ''' </summary>
    Public nPessoasCartao As String
    Public arzNumero As String
    Public EstouNoF2 As Boolean
    Public QuantosF2 As Double
    Public PassouECF As Boolean

    ''' <summary>
    ''' The FrmOk flags start False and are private, so only code inside this class can set or read
    ''' them.
    ''' </summary>
    Dim FrmOkContravale As Boolean
    Dim FrmOkCaixa As Boolean
    Dim FrmOkProduto As Boolean
    Dim FrmOkComissao As Boolean
    Dim FrmOkCliente As Boolean
    Dim FrmOkDesconto As Boolean
    Dim FrmOkLive As Boolean
    Dim FrmOkCartao As Boolean
    Dim FrmOkAssinada As Boolean
    Dim FrmOkGiro As Boolean
    Dim PassouPeloBNF As Boolean
    Dim FrmOkFidelidade As Boolean

    ''' <summary>
    ''' The cheque instalment quantity is a String, not a number, so a conversion is needed before
    ''' counting instalments.
    ''' </summary>
    Dim ChequeParcelaQTDE As String
    Dim EscolheuCheque As Boolean
    Public EscolheuCartao As Boolean
    Dim EscolheuTicket As Boolean
    Dim EscolheuAssinada As Boolean
    Dim EscolheuCortesia As Boolean
    Dim TelaBloqueada As Boolean
    ''' <summary>
    ''' Decimal that defaults to 0 until something assigns it.
    ''' </summary>
    Dim arzValorMaior As Decimal
    Public arzImprime As Boolean
    Dim TipoTEF As String
    Public TipoTEFEntrega As String
    Dim TipoOperacaoTEF As String
    Dim arzCOOUsado As String
    Dim chaveCFe As String
    Dim arzCodigoIntegracao As String
    Dim arzCodigoExterno As String
    Dim arzPagoOnline As Boolean
    Dim arzCCFUsado As String
    Public TipoNfeEntrega As Integer


    Friend WithEvents btnMenuDescontoFidelidadeWeb As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "Declaração das Variaveis"

    ''' <summary>
    ''' Selected sector object; Nothing until it is assigned.
    ''' </summary>
    Dim _objSetorSelecionado As SetorTO

#End Region

    ''' <summary>
    ''' Container that Windows Forms designer code uses to track components so they can be disposed
    ''' along with the form; Nothing until it is created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader

    Friend WithEvents txtAssinada As Controles.TextoNumerico
    Friend WithEvents txtCortesia As Controles.TextoNumerico
    Friend WithEvents txtContraVale As Controles.TextoNumerico
    Friend WithEvents txtTicket As Controles.TextoNumerico
    Friend WithEvents txtCheque As Controles.TextoNumerico
    Friend WithEvents lblCheque As System.Windows.Forms.Label
    Friend WithEvents lblCartao As System.Windows.Forms.Label
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents lblContraVale As System.Windows.Forms.Label
    Friend WithEvents lblCortesia As System.Windows.Forms.Label
    Friend WithEvents lblAssinada As System.Windows.Forms.Label
    Friend WithEvents lblDinheiro As System.Windows.Forms.Label
    Friend WithEvents lblClienteCortesia As System.Windows.Forms.Label
    Friend WithEvents lblClienteAssinada As System.Windows.Forms.Label
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents lblTrocoDiferenca As System.Windows.Forms.Label
    Friend WithEvents txtDinheiro As Controles.TextoNumerico
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtTelefoneCortesia As Controles.TextoNumerico
    Friend WithEvents txtNomeCortesia As Controles.TextoNumerico
    Friend WithEvents txtTelefoneAssinada As Controles.TextoNumerico
    Friend WithEvents txtNomeAssinada As Controles.TextoNumerico
    Friend WithEvents txtCodigoAssinada As System.Windows.Forms.Label
    Friend WithEvents txtCodigoCortesia As System.Windows.Forms.Label
    Friend WithEvents txtNumeroItens As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents StiGroupBox2 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents PnNaoTouch As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents PnTouch As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents txtEntrega As System.Windows.Forms.Label

#Region "VARIÁVEIS"

#End Region
#Region "PROPRIEDADE TIPO DE VENDA"

    ''' <summary>
    ''' Public and not validated, so any caller may overwrite it at any time.
    ''' </summary>
    Public ObjFoco As String
    Public MultiplyPgto As Boolean
    Public ClickMultiplyPgto As Boolean


    Private Varios_ECF As Boolean
    Private CarregouValor As Boolean
    ''' <summary>
    ''' The cash amount is held as text, separate from the Decimal ValorDinheiro, so the two can
    ''' differ unless both are updated together.
    ''' </summary>
    Public OriginalDinheiro As String
    Private ValorCV As String
    Private TrocoEmRepique As Boolean
    Public divideCartaoComanda As Boolean



    ''' <summary>
    ''' Integer that defaults to 0 until a caller assigns it.
    ''' </summary>
    Public CodigoClienteDestinatario As Integer

    Public CodigoFornecedorDestinatario As Integer

    Public CodigoLojaCliente As String


    ''' <summary>
    ''' Public backing field of GuidVendaGravar; its default is Guid.Empty until it is set.
    ''' </summary>
    Public _GuidVendaGravar As Guid

    'Pagamentos
    Public ValorDinheiro As Decimal
    ''' <summary>
    ''' The amounts for each payment method are public Decimal fields that default to 0 and have no
    ''' validation, so negative values or values above ValorTotal are not rejected here.
    ''' </summary>
    Public ValorCartao As Decimal
    Public ValorCheque As Decimal
    Public ValorTicket As Decimal
    Public ValorContraVale As Decimal
    Public ValorAssinada As Decimal
    Public ValorCortesia As Decimal
    Public TelaCanhoto As Boolean

    ''' <summary>
    ''' Reference to a ListView supplied from outside; Nothing until assigned, so every access needs
    ''' it set first.
    ''' </summary>
    Public lstProduto As System.Windows.Forms.ListView

    Private carregouForm As Boolean

#Region "VARIÁVEIS DECLARAÇÃO"


    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private pedido As Pedido

    ''' <summary>
    ''' Customer data is kept as separate String fields, including the numeric-looking code and
    ''' document fields, so no numeric validation is applied when they are stored.
    ''' </summary>
    Private clFldCodigo As String
    Private clFldNome As String
    Private clFldRG As String
    Private clFldCPF As String
    Private clFldPonto As String
    Private clFldUsado As String

    ''' <summary>
    ''' Defaults to False.
    ''' </summary>
    Private AllowClose As Boolean

#End Region

    ''' <summary>
    ''' Kept as a String.
    ''' </summary>
    Private NumeroNFD As String

#End Region



End Class
