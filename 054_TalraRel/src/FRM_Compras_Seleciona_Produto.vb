' Declares the state of a DevExpress form: data sets and tables, internal flags, public fields a
' caller can set or read for one product line, and the menu, list and input controls. The
' constructor creates the controls through InitializeComponent. Dispose releases the components
' container before handing cleanup to the base form.
Imports System.Data.SqlClient
Imports RalreTix.Models
Imports Controles
Imports System.Drawing.Printing
Imports ElroTor
Imports Util

Imports TorneVan
Imports MenuPAF


Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These are form fields rather than locals, so whatever is stored in them stays available to
    ''' every member of the form for as long as the form lives.
    ''' </summary>
    Dim DSCFOP As System.Data.DataSet
    Dim DTCFOP As System.Data.DataTable
    Dim DSCST As System.Data.DataSet
    Dim DSCSOSN As System.Data.DataSet
    Dim DTCST As System.Data.DataTable
    Dim DTCSOSN As System.Data.DataTable
    Dim ItemDataRow As DataRow
    Dim FrmOpen As Boolean = True
    Dim TributoAnterior As String
    Dim TemDireito As Boolean = False
    Dim limpandoSelecao As Boolean = False

    ''' <summary>
    ''' These are plain public fields with no property logic. Callers read and write them directly,
    ''' values are held as text, and nothing shown here checks or converts them.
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
    Public arzCSOSN_Entrada As Boolean
    Public arzICMS As String
    Public arzTRIBUTO As String
    Public arzIPI As String
    Public arzAcrescimo As String
    Public arzDesconto As String
    ''' <summary>
    ''' These have no As clause, so they are typed Object and accept a value of any type.
    ''' </summary>
    Public arzBaseCalcPis
    Public arzTipoCalculoPis
    Public arzCstPis
    Public arzAliqPerPis
    Public arzAliqValorPis
    Public arzBaseCalcCofins
    Public arzAliqValorCofins
    Public arzAliqPerCofins
    Public arzCstCofins
    Public arzTipoCalcCofins

    Dim iCodigoFornecedor As Integer = 0

    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCardapio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuAddProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAlterarFator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cb_CSOSN As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Dim TelaAtivada As Boolean = False
    Dim validaInventarioPendente As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only on explicit disposal, when disposing is True. On
    ''' the finalizer path other managed objects may already be gone, so only the base cleanup runs.
    ''' The Nothing check covers a form whose container was never created.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Designer"

    ''' <summary>
    ''' This holds the form's non-visual components and is the object Dispose releases.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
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
#End Region

End Class
