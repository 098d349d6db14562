' Holds part of a payment form's state: flags and totals for card payments, fiscal document
' objects built from ComCLS, values that callers set for order and tab receipts, and the sale
' type. The constructor picks one of two layouts, and Dispose releases designer components before
' the base form.
Imports System.ServiceModel

Imports System.Web

Imports EmissorEletronico
Imports TorneVan

Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Imports System.Windows.Forms
Imports ClassesMisterChefNet.FidelidadeWebClasses




Imports PAF_ACBR

Imports System.Threading
Imports ClassesMisterChefNet
Imports RalreTix.Models
Imports Newtonsoft.Json


Imports GalreVia

Imports RenbeTia


Imports System.Drawing.Color

Imports BellaTo
Imports ClassesMisterChefNet.FuncoesDados


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Dim tefPorDllIniciado As Boolean = False
    Dim totalTefDll As Decimal = 0
    Dim divideCupomEmUso As Boolean = False

    ''' <summary>
    ''' Both fiscal objects are created along with the form, receiving ComCLS, whichever payment
    ''' path is later taken.
    ''' </summary>
    Dim m_NFCe As New NotaFiscalNFCe(ComCLS)
    Dim _Cfe As New CupomFiscalSAT(ComCLS)

    Public nfeFinalizouPagamento As Boolean = False
    Public MotivoDescontoPedidoVenda As String = ""
    Public valorRecebidoComanda As Decimal = 0
    Public valorDescontoRecebidoComanda As Decimal = 0
    Public RecebimentoComanda As Boolean = False
    Public ArmazenaEntregarNaMesa As String = ""

    Dim ComFDLE As New Fidelidade.FRM_Fidelidade
    Dim chavesCFe As New List(Of String)
    Dim FrmFdle As Boolean = True
    Dim QtdCartoes As Decimal = 0
    Dim CupomFinalizado As Boolean = False

    Dim NomeMenusNaoDesbloqueaveis As String = ""
    Public gFlagRespondeEventos As Boolean = True

    'FidelidadeWeb
    Public cValorAdicional As Double = 0

    Public Sub New()
        ' When FrmSize returns True the 800x600 layout is built; otherwise the standard layout is
        ' built, and the two panel sizes are set afterwards because InitializeComponent creates
        ' those panels.
        If FrmSize() Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
            Panel3.Height = 200
            PnTouch.Width = 568
        End If
    End Sub

#Region "IMPRESSAO - RETORNOS TEF"

#End Region

#Region "Declaração de Variáveis"


    Dim RespostaJogarRepique As String = "N"

    Private _TipoVenda As String = ""

    ''' <summary>
    ''' Plain wrapper over _TipoVenda, which stays an empty string until a caller sets it.
    ''' </summary>
    Property TipoVenda() As String
        Get
            Return _TipoVenda
        End Get
        Set(ByVal value As String)
            _TipoVenda = value
        End Set
    End Property

#End Region

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True and the container exists; the base
        ' call runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer

    Public WithEvents txtCartao As Controles.TextoNumerico
    Public WithEvents ListViewCartaoTicket As System.Windows.Forms.ListView
End Class
