' Declares the controls and state of a product-entry form for purchases, built on a DevExpress
' XtraForm, with text fields for codes, name, group, quantity, unit, prices and the ICMS and IPI
' taxes. Dispose releases the designer's component container before handing off to the base form.
' Paired DataSet and DataTable fields hold the CFOP and CST data, and a block of public fields
' lets other code exchange the item's values with the form.
#Region " Importações "

Imports System.Windows.Forms
Imports Stimulsoft.Controls
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The container that owns non-control designer components; it can remain Nothing, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only on an explicit Dispose call (disposing True); on the
        ' finalizer path, other managed objects must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, after the components, so the base form always gets to release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PbMenuLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMeuReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuBarra As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PbMenuCancelaAgrupamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbHeaderConsumido As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCardapio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoReferencia As Controles.TextoNumerico
    Friend WithEvents lblCodigoReferencia As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents lblQtde As System.Windows.Forms.Label
    Friend WithEvents txtQtde As Controles.TextoNumerico
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents txtUnCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoUn As System.Windows.Forms.Label
    Friend WithEvents txtPrecoUn As Controles.TextoNumerico
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents txtValor As Controles.TextoNumerico
    Friend WithEvents lblCST As System.Windows.Forms.Label
    Friend WithEvents lblCFOP As System.Windows.Forms.Label
    Friend WithEvents lblIPI As System.Windows.Forms.Label
    Friend WithEvents txtIPI As Controles.TextoNumerico
    Friend WithEvents lblICMS As System.Windows.Forms.Label
    Friend WithEvents txtICMS As Controles.TextoNumerico

#Region " Declarações "

    ''' <summary>
    ''' Each DataSet is paired with a DataTable of the same code type, here CFOP and below CST.
    ''' </summary>
    Dim DSCFOP As DataSet
    Dim DTCFOP As DataTable

    Dim DSCST As DataSet
    Dim DTCST As DataTable

    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' Starts True when the form is created.
    ''' </summary>
    Private FrmOpen As Boolean = True

    Dim TributoAnterior As String

#End Region

    ''' <summary>
    ''' Starts False, so any check on it fails until something sets it to True.
    ''' </summary>
    Dim TemDireito As Boolean = False

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region "Variaveis_Publicas"
    ''' <summary>
    ''' These fields are Public so that code outside the form can read and write them. Quantities,
    ''' prices, tax bases and rates are held as String, so whoever reads them must convert them to
    ''' numbers.
    ''' </summary>
    Public arzEdicaoProduto As Boolean
    Public arzLinhaGrid As Integer
    Public arzCodigoProduto As String
    Public arzQtd As String
    Public arzPrecoUn As String
    Public arzValor As String
    Public arzBaseCalculoICMS As String
    Public arzValorICMS As String
    Public arzBaseCalculoICMSST As String
    Public arzValorICMSST As String
    Public arzCFOP As String
    Public arzCST As String
    Public arzICMS As String
    Public arzTRIBUTO As String
    Public arzIPI As String
    Public arzAcrescimo As String
    Public arzDesconto As String
#End Region
    ''' <summary>
    ''' Starts False when the form is created.
    ''' </summary>
    Private TelaAtivada As Boolean = False
End Class
