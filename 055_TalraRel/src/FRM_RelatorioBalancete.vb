' Declares the controls and working state of a report form built on a DevExpress XtraForm. The
' controls are two Stimulsoft outlook panels, a filter button, a grid of stores, and a second grid
' with description and type columns, one column per month from January to December, and a total
' column. Declaring the fields WithEvents lets handlers elsewhere in the partial class attach
' through Handles clauses. The constructor only runs InitializeComponent, and the control fields
' stay Nothing until it does. Dispose frees the components container before the base form cleans
' up.
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch
Imports DevExpress.Utils
Imports Util

Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Twelve month columns, January through December, sit before ColunaTotal, so monthly values
    ''' and their total can appear side by side in one row.
    ''' </summary>
    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    ''' <summary>
    ''' Both flags start True, so the first toggle of each turns it off.
    ''' </summary>
    Dim MarcarTodos As Boolean = True
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' The two selection strings start empty, meaning no stores are chosen yet.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    Dim DS_Balancete As DataSet
    Dim LinhaDataRow As DataRow
    Dim DataTable_Balancete As DataTable
    ''' <summary>
    ''' Starts False, so plans stay ungrouped unless something sets this flag.
    ''' </summary>
    Dim AgrupaPlanos As Boolean = False

    ''' <summary>
    ''' Stays Nothing unless initialization assigns it, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Built once per form with red text, an unset (Color.Empty) background and bold 8-point Arial.
    ''' </summary>
    Private footerApp As DevExpress.Utils.AppearanceDefault = New DevExpress.Utils.AppearanceDefault(Color.Red, Color.Empty, New Font("Arial", 8.0F, FontStyle.Bold))

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (the finalizer path), managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
