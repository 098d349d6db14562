' Holds the control fields, a few private state fields, the constructor and the disposal logic of
' a partial DevExpress XtraForm class. The constructor runs InitializeComponent, which creates the
' controls. The controls are declared WithEvents so that event handlers in the class can bind to
' them. Dispose releases the components container before handing off to the base form.
Imports ClassesMisterChefNet.clsRelatorioProdutosVendidos
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views
Imports System.data.SqlClient
Imports SegurancaMisterChef.clsWebSeguranca
Imports Util.UTIL.DataBaseUtil
Imports Util.Lite


Partial Public Class FRM_RelatorioProdutosSetor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every control field here is WithEvents. Handles clauses on these fields stay attached to
    ''' whatever object the field currently holds, so assigning a new control to a field moves its
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ChkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents ChkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeFaturamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit

    ''' <summary>
    ''' These fields start as False, True and two blank strings. They keep their values between
    ''' calls for as long as the form instance lives.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent has to run first. Until it does, every WithEvents control field above is
    ''' Nothing, and touching one would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, the call came from Dispose() in code, so managed resources may
        ' be released. On the finalizer path (False), only the base cleanup runs.
        If disposing Then
            ' The components container may never have been created, so this check stops Dispose
            ' from being called on Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of disposing, so the form's own handle and child
        ' controls are released on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
