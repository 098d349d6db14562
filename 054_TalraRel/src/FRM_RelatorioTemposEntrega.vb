' Declares a DevExpress form with a menu bar of print and export entries, a panel and a grid, plus
' Boolean flags and store-selection strings kept as instance state. The constructor only runs
' InitializeComponent, so every WithEvents field is assigned there before any handler can fire.
' Dispose releases the components container before handing off to the base form.
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Common
Imports Microsoft.SqlServer.Management.Smo


Imports TalraRel.ClassesAvulsas
Imports TalraRel.Controles
Imports MenuPAF.Componentes

Imports TalraRel.UTILITARIOS

Imports Vintasoft.Twain

Imports TalraRel.AuxClasses
Imports DevExpress.XtraGrid.Views.Grid
Imports TalraRel.Util
Imports Xceed.Chart.Standard
Imports RenroNex

Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The flags start as False and True, and PodeFechar takes the Boolean default of False.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean


    ''' <summary>
    ''' Starts as empty text rather than Nothing, so concatenating or comparing it cannot hit a null
    ''' reference before its first assignment.
    ''' </summary>
    Dim SelecaoLojasC As String = ""

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The bar manager owns barMenu and its items, and the four BarDockControl fields are the
    ''' docking areas it places bars in.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcelComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTxt As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarTXTComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXTProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

#Region "DADOS DE VENDA"


    ''' <summary>
    ''' Starts empty for the same reason as SelecaoLojasC.
    ''' </summary>
    Private SelecaoLojas As String = ""


#End Region

    ''' <summary>
    ''' Container for components created alongside the form, which Dispose frees.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first so that each WithEvents field holds its control and
    ''' handlers attach to it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects such as the container
        ' must not be touched, and the Nothing check covers a form with no container-owned
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form still releases its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl

End Class
