' Holds the fields of a Windows Forms window built on DevExpress controls: a bar menu, a grid with
' group, report number and report columns, two panels, a picture box and a memo editor. The
' constructor calls InitializeComponent, which assigns the control fields. Dispose releases the
' component container and then the base form.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports EmissorEletronico.ClassesBasicasSAT
Imports EmissorEletronico.Venda
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesDraveDex.ClasseMenu


#End Region

Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

#Region "Variaveis"
    Dim Passou As Boolean = False
    Dim DataRow As DataRow
    ''' <summary>
    ''' The DataTable and DataSet are created new for each form instance. VB runs these initializers
    ''' right after MyBase.New, so they exist before InitializeComponent runs.
    ''' </summary>
    Dim DataTable_Relatorios As New DataTable
    Dim DataSet_Relatorios As New DataSet
#End Region

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls. Each field stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSeleciona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumeroRelatorio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRelatorio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAjuda As DevExpress.XtraEditors.MemoEdit

#Region "Sub New"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Dispose"

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips a null container. When disposing is False, the call comes from
        ' finalization, and managed objects must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
