' Declares part of a DevExpress XtraForm. It holds many private fields for the form's state, a
' constructor that builds the designer controls and then picks which logo picture box is shown,
' the designer's disposal of the component container, and several WithEvents control fields.
Imports Util.FuncoesFraseLetras
Imports Controles
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Util.FuncoesPlastica
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports Util.FuncoesXML
Imports ClassesSelleRioNet.FuncoesHTML
Imports Fidelidade
Imports Pelvatra.PowerTouch


Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each form instance creates its own FRM_Pagamento; VB runs this initializer right after
    ''' MyBase.New, before InitializeComponent.
    ''' </summary>
    Private FRM2 As New FRM_Pagamento()
    ''' <summary>
    ''' These String fields start as Nothing and the Boolean fields as False until other code
    ''' assigns them.
    ''' </summary>
    Private Codigo As String
    Private Quantidade As String
    Private Contador As String
    Private Image_Index As Integer
    Private Cor_Linha As Integer
    Private AllowClose As Boolean
    Private arzBalcaoPendente As Boolean
    Private TipoTef As String
    Private TefAtivado As Boolean
    Private ComecoPedido As Boolean
    Private ArmazenaValorRepique As String
    Private ArmazenaCodigoCliente As String
    Private ArmazenaNomeCliente As String
    Private ArmazenaLojaCliente As String
    Private ArmazenaConsumacao As String
    Private ArmazenaCartaoLiberado As Boolean
    Private arzMesa As String
    Private ArmazenaAtendente As String
    Private ArmazenaNomeAtendente As String
    Private ArmazenaCodigo As String
    Private ArmazenaProduto As String
    Private ArmazenaQuantidade As String
    Private ArmazenaPreco As String
    Private ArmazenaObservacao As String
    Private ArmazenaTablita As String
    Private ArmazenaPromotor As String
    Private ArmazenaPesavel As Boolean
    Private ArmazenaQtdeMaxima As String
    Private ArmazenaPrecoMaior As String
    Private ArmazenaUmTerco As Boolean
    Private ArmazenaPermitirVendaFracionada As Boolean
    Private ArmazenaContador As String
    Private ArmazenaSubgrupo As String
    Private ArmazenaExigeObservacao As Boolean
    Private ArmazenaNPessoas As String
    Private ArmazenaSemServico As Boolean
    Private ArmazenaOperadorConta As String
    Private ArmazenaEntregarMesa As String
    Private ArmazenaImpressoFiscal As Boolean
    Private ArmazenaSerieFiscal As String
    Private arzMesaFechada As Boolean
    Private arzMesaOrigem As String

#Region " Código gerado pelo Windows Form Designer "

    Public Sub New()

        MyBase.New()

        'Chamada necessária ao Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização após a chamada InitializeComponent()
        PBLogo2NFD.Visible = True
        ' Runs after InitializeComponent, so it overrides the designer's visibility settings.
        ' Together with the line above it, this leaves PBLogo2NFD shown and PBLogoNFD hidden.
        PBLogoNFD.Visible = False
    End Sub

    'Form substitui o método dispose da classe base para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (finalizer path), managed components are not touched and only
        ' the base cleanup runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose call runs whatever the disposing flag is.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblAtendenteProduto As System.Windows.Forms.Label

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents StiGroupLine4 As Stimulsoft.Controls.StiGroupLine
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set, so handlers that touch controls depend on that setting.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList

#End Region

End Class
