' Holds a DevExpress form's control references and a few state fields, and releases its designer
' component container when disposed. The constructor builds the controls, and Dispose tears down
' the container before handing off to the base form. The controls include Stimulsoft outlook
' panels and bar, DevExpress grids, grid views, columns and repository editors, and PowerTouch
' buttons.
Imports ClassesSelleRioNet
Imports System.Windows.Forms.DialogResult
Imports System.Data.DataSet
Imports DevExpress.XtraEditors
Imports System

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"
    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Both selection strings start as empty strings, so string operations on them cannot hit
    ''' Nothing.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim CarregandoTela As Boolean = True
    ''' <summary>
    ''' Unlike the two selection strings above, this field has no initializer, so it stays Nothing
    ''' until assigned.
    ''' </summary>
    Private SetorComissao As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because assigning each WithEvents field is what attaches
    ''' any Handles clauses bound to that control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call; on the finalizer path other managed
        ' objects may already be gone, so they are not touched.
        If disposing Then
            ' The container can be Nothing when the designer created no components needing it, so
            ' the check avoids a null call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend allows access from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColCod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColRealizado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRepique As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEsperado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtendente As DevExpress.XtraGrid.Columns.GridColumn

End Class
