' Declares part of an XtraForm subclass. Its constructor runs designer setup through
' InitializeComponent, and its Dispose override releases the designer component container before
' the base form. It also holds the grid, column, button and lookup-editor fields, plus form-level
' flags, counters, selection strings, data sets and a grid layout path string.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' MyBase.New runs first so the base form exists before InitializeComponent creates and
        ' configures the declared controls.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose call, not during
        ' finalization.
        If disposing Then
            ' components stays Nothing when no designer component was added, so this check avoids
            ' a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs last in both branches.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class bind to these controls' events.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

#End Region

    ''' <summary>
    ''' PodeFechar and blnGravacaoFalhou default to False, and the data sets, tables and row start
    ''' as Nothing until assigned.
    ''' </summary>
    Dim MarcarTodos As Boolean = True
    Dim PodeFechar As Boolean
    Dim InicioTela As Boolean = False
    Dim NumeroLojasSelecionadas As Integer = 0
    Dim SelecionouLojas As Boolean = False
    Dim blnGravacaoFalhou As Boolean
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim DataSet_Cotacao As DataSet
    Dim dsFornecedor As DataSet
    Dim DataSet_LojasCotacao As DataSet
    Dim DataTable_Cotacao As DataTable
    Dim DataSet_Fornecedores As DataSet
    Dim DataTable_Fornecedores As DataTable
    Dim ItemDataRow As DataRow
    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"

End Class
