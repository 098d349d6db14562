' Declares the controls and form-level state of a DevExpress XtraForm whose surface mixes
' DevExpress grids, grid views and date editors with Pelvatra touch buttons and Stimulsoft outlook
' panels and buttons. The constructor runs InitializeComponent to build and wire those controls.
' Dispose releases the components container before handing off to the base form. The flags and
' selection strings declared here live for the form's lifetime, and any part of this partial class
' can read them once construction has finished.
Imports ClassesSelleRioNet.Entidades
Imports ClassesSelleRioNet
Imports System.Data.SqlClient

Partial Public Class FRM_RelatorioProdutosCancelados
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every control field is WithEvents, so Handles clauses anywhere in the partial class attach
    ''' automatically. Assigning a new instance to a field detaches those handlers from the old
    ''' object and moves them to the new one.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents ColAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColSequencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMotivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSituacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColHoraExclusao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColMesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn

#Region "Declaração de Variáveis"

    ''' <summary>
    ''' Both flags get fixed starting values, MarcarTodos False and ExpandirLojas True, so any code
    ''' that toggles them finds a known state on first use.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True

    ''' <summary>
    ''' Dim at class level means Private, so these two strings can only be reached from inside this
    ''' form's partial class.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run right after MyBase.New, because every WithEvents control field
    ''' above stays Nothing until it is assigned, and touching one earlier would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Nothing here assigns components, so it can be Nothing and the check avoids calling
        ' Dispose on a null reference. The check also skips the container when disposing is False,
        ' which is the finalizer path, where managed objects must not be touched.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so the form's own handle and child controls are
        ' still released when there is no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

End Class
