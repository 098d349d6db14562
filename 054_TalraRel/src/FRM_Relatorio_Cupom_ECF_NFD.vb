' Holds the designer half of a DevExpress form class: private state fields, the WithEvents
' controls for a menu bar, a grid, check boxes and Stimulsoft outlook panels, a constructor and a
' disposal override. The constructor must run InitializeComponent before any control field is
' used, because every WithEvents field is Nothing until then.
Imports DevExpress.Utils
Imports RenroNex
Imports ProcPAF.BLL
Imports ProcPAF.ClassBariavel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports EmissorEletronico
Imports MisterChefNet.Componentes.ClassesMisterChefNet.ClassesDAO
Imports MisterChefNet.Componentes.ClassesMisterChefNet.ClassesDTO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FRM_Relatorio_Cupom_ECF_NFD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These initializers run before the constructor body, so the fields already read False, True
    ''' and empty strings while InitializeComponent is setting up the controls.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' Both fields have no initializer and hold Nothing until assigned. A VB "=" comparison with ""
    ''' still counts Nothing as equal, but calling a String method on them would throw.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' CarregandoTela is already True when InitializeComponent sets control properties, so any
    ''' event handler raised during that setup can read it.
    ''' </summary>
    Dim CarregandoTela As Boolean = True

    ''' <summary>
    ''' Declaring a control WithEvents lets methods with Handles clauses receive its events.
    ''' Assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColStatusNFCe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMotivoRejeicaoNFCe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkNFCe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColNumNFCe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSerieNFCe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAssinadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColChaveCFe As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A Dim field in a class is Private by default, so this field has the same access as the ones
    ''' above.
    ''' </summary>
    Private ArmazenaRelatorio As String = "Cupons ECF e NFD"

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton

    ''' <summary>
    ''' Apart from the base constructor, the only work done here is the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing if no designer component needed container disposal. A disposing
        ' value of False means the call came from finalization, where managed objects are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both paths, so the form's own resources are released either way.
        MyBase.Dispose(disposing)
    End Sub

End Class
