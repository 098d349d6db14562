' Declares the controls and the form-level state of a DevExpress XtraForm: PowerTouch buttons and
' menu items, Stimulsoft outlook panels, buttons and a combo box, two DateEdit fields and several
' XtraGrid grids with their columns. The constructor builds the controls through
' InitializeComponent. Dispose releases the component container on explicit disposal before the
' base form cleans up. The private fields at the end hold strings, flags, decimal totals and data
' objects, all starting empty, False, True or zero.
Imports System.Math
Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Controls behind the Friend WithEvents fields are Nothing until InitializeComponent has run,
    ''' so any setup added here must come after that call.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A False value means the call came from the finalizer, where managed objects must not be
        ' touched, so the container is disposed only on an explicit Dispose.
        If disposing Then
            ' The container can be Nothing when the designer created no components that need it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's own window and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds designer components that are not child controls; Dispose releases them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses follow the field, so assigning a new instance moves the
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuImprimeResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaHomem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMulher As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblLocalImpressao As System.Windows.Forms.Label
    Friend WithEvents cbPeriodo As Stimulsoft.Controls.StiComboBox

    ''' <summary>
    ''' These two strings start as Nothing, unlike the strings initialized to "" below, so code
    ''' reading them must allow for Nothing.
    ''' </summary>
    Dim DataInicial As String
    Dim DataFinal As String
    Dim PeriodoEscolhido As String = ""
    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Both Decimal fields start at zero.
    ''' </summary>
    Dim Deducoes As Decimal
    Dim VendasBrutasProdutos As Decimal
    ''' <summary>
    ''' No DataSet, DataRow or DataTable instance is created here; each field stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim DS_Resumo As DataSet

    Dim LinhaDataRow As DataRow
    Dim DataTable_Resumo As DataTable

End Class
