' Partial payment form that builds its screen in one of two layouts, owns the designer component
' container, and declares the payment-entry controls together with the state the rest of the
' form's code reads and sets. The constructor chooses the layout, and Dispose releases the
' designer components before the base form cleans up. Most fields are flags and strings that start
' at their defaults until other code sets them.
Imports Controles.Util
Imports TorneVan
Imports System.Data.SqlClient
Imports System.Threading
Imports TalraRel.BLL
Imports TalraRel.Datasnap.Client.MycDataManager

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        ' Exactly one initializer runs, so every control is created once: the 800x600 layout when
        ' FrmSize() returns True, otherwise the default layout.
        If FrmSize() Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
        End If

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), not when
        ' the call comes from finalization.
        If disposing Then
            ' The container can be Nothing, so it is checked before Dispose is called on it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton19 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PwBtOperacoes As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Each numeric box is paired with a label below for cheque, card, ticket, contra-vale,
    ''' courtesy and signed amounts; lblDinheiro has no matching box in this list.
    ''' </summary>
    Friend WithEvents txtAssinada As Controles.TextoNumerico
    Friend WithEvents txtCortesia As Controles.TextoNumerico
    Friend WithEvents txtContraVale As Controles.TextoNumerico
    Friend WithEvents txtTicket As Controles.TextoNumerico
    Friend WithEvents txtCartao As Controles.TextoNumerico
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

#End Region

    ''' <summary>
    ''' As a field initializer, the loyalty form is created after MyBase.New() and before the layout
    ''' initializer in the constructor runs.
    ''' </summary>
    Private ComFDLE As Fidelidade.FRM_Fidelidade = New Fidelidade.FRM_Fidelidade

    Dim clFldCodigo As String
    Dim clFldNome As String
    Dim clFldRG As String
    Dim clFldCPF As String
    Dim clFldPonto As String
    Dim clFldUsado As String


    Dim AllowClose As Boolean

    Dim NumeroNFD As String
    Public TelaCanhoto As Boolean
    Dim MultiplyPgto As Boolean
    Dim Varios_ECF As Boolean
    Dim CarregouValor As Boolean
    Dim OriginalDinheiro As String
    Dim ValorCV As String
    Dim TrocoEmRepique As Boolean

    Public ObjFoco As String
    Public nPessoasCartao As String
    Public arzNumero As String

    Public EstouNoF2 As Boolean
    ''' <summary>
    ''' Unlike the neighbouring String fields, this counter is numeric and starts at 0.
    ''' </summary>
    Public QuantosF2 As Double
    Public PassouECF As Boolean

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

    Dim ChequeParcelaQTDE As String
    Dim EscolheuCheque As Boolean
    Dim EscolheuCartao As Boolean
    Dim EscolheuTicket As Boolean
    Dim EscolheuAssinada As Boolean
    Dim EscolheuCortesia As Boolean
    Dim TelaBloqueada As Boolean

    ' [alteração em 15.11.2006 - Início - Cupom Fiscal]
    Dim arzValorMaior As Decimal
    Public arzImprime As Boolean
    Dim TipoTEF As String
    Dim TipoOperacaoTEF As String

    Dim arzCOOUsado As String
    Dim arzCCFUsado As String
    ' [alteração em 15.11.2006 - Fim - Cupom Fiscal]

    ' [alteração em 16.10.2015 - Início - Automação Cobre Bem]
    ' [alteração em 16.10.2015 - Fim - Automação Cobre Bem]
    ''' <summary>
    ''' This is the only flag here that starts as True. Every other Boolean in the class starts
    ''' False until code sets it.
    ''' </summary>
    Dim FrmFdle As Boolean = True
    ''' <summary>
    ''' Explicitly starts at 0, the same value a Decimal field would have by default.
    ''' </summary>
    Dim QtdCartoes As Decimal = 0
End Class
