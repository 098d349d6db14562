' Declares the form-level state and the control references for a DevExpress XtraForm that combines
' date editors, check boxes, several grids and button menu items. The constructor builds the
' controls through InitializeComponent, and the Dispose override releases the component container
' before the base form's own cleanup. No other logic is declared here, so the fields below only
' hold values that other members read and assign.
Imports System.Drawing.Printing
Imports Stimulsoft.Report

Imports SelleRioNet
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports SelleRioNet.Dados
Imports System.Drawing.Imaging


Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis do Formulario" ' ###############################################################

    ''' <summary>
    ''' Starts as True, unlike the other Boolean flags, which start as False.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim MarcarTodos As Boolean = False
    
    
    ''' <summary>
    ''' Has no initializer, so it holds the Boolean default False until something assigns it.
    ''' </summary>
    Dim PodeFechar As Boolean

    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so string operations on
    ''' them never meet a null reference.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    
    ''' <summary>
    ''' The DataSet and DataTable start as Nothing, so anything that reads them must run after they
    ''' are assigned.
    ''' </summary>
    Dim DataSET_Terminais As DataSet
    Dim DataTABLE_Terminais As DataTable
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' Integer and Decimal fields default to zero, so any division by them needs a guard while they
    ''' are still unassigned.
    ''' </summary>
    Dim TotalColunas As Integer
    Dim Comprimento As Decimal
#End Region ' =========================================================================================

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the path through
        ' Dispose() rather than the finalizer.
        If disposing Then
            ' The guard covers a form whose components container was never created, where calling
            ' Dispose would throw.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose always runs, whatever the disposing flag, so the form's own handles are
        ' still released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds the components registered with it so that the Dispose override can release them
    ''' together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and
    ''' rebinds them whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The two DateEdit controls hold the start and end of a period.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCaixas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OutlookTerminais As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These entries are PowerButtonMenuItem instances rather than PowerButton controls, so they
    ''' are menu entries rather than standalone buttons.
    ''' </summary>
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' chkValor and ChkQtde are separate CheckEdit controls, so nothing in these declarations makes
    ''' them exclusive.
    ''' </summary>
    Friend WithEvents chkValor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlTerminal As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColNomeTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ChkXTerminais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton

End Class
