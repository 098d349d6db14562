' Declares a DevExpress form together with its constructor, its disposal and the fields for its
' controls and data. The constructor calls InitializeComponent, which creates the controls and
' assigns them to the WithEvents fields. Dispose releases the designer's component container and
' then the base form. The DataSet, DataTable and DataRow fields start as Nothing, and the Boolean
' starts as False, until some other code assigns them.
Imports DevExpress.XtraGrid.Columns
Imports System.Data
Imports DevExpress.XtraEditors.Repository


Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports INTERFACE_PELVATRA

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so any
    ''' code that touches a control must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, when disposing is
        ' True; when the finalizer calls with disposing False, only the base class is asked to
        ' clean up.
        If disposing Then
            ' The container can be Nothing if the form never added a component to it, and this
            ' check avoids a NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on every path and comes after the container is released, so the
        ' form's own handle and child controls are torn down last.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido por Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With Friend WithEvents, Handles clauses can bind to these controls, and assigning a new
    ''' object to a field moves its handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that appear in a grid column only once they are
    ''' assigned to that column's ColumnEdit, and one item can be shared by several columns.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGerarIntervalo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblEtiqueta As System.Windows.Forms.Label
    Friend WithEvents cbEtiqueta As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtQtdeLinhas As Controles.TextoNumerico
    Friend WithEvents lblQtdeLinhas As System.Windows.Forms.Label
    Friend WithEvents PbMenuCancela As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaLinha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblCodigoFinal As System.Windows.Forms.Label
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents gbIntervalo As System.Windows.Forms.GroupBox
    Friend WithEvents lblQtdeLinhasIntervalo As System.Windows.Forms.Label
    Friend WithEvents txtQtdeLinhasIntervalo As Controles.TextoNumerico
    Friend WithEvents txtCodigoInicial As Controles.TextoNumerico
    Friend WithEvents txtAjuda As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCodigoFinal As Controles.TextoNumerico
    Friend WithEvents lblCodigoInicial As System.Windows.Forms.Label
    Friend WithEvents PbMenuCancelaTudo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' This starts as False because a Boolean field defaults to False.
    ''' </summary>
    Dim PodeFechar As Boolean

    ''' <summary>
    ''' Each DataSet and DataTable pair below is a class-level field that starts as Nothing until
    ''' code assigns it.
    ''' </summary>
    Dim DataSet_Estoque As DataSet
    Dim DataTable_Estoque As DataTable
    Dim DataSet_Estoque_Destino As DataSet
    Dim DataTable_Estoque_Destino As DataTable
    Dim DataSet_Transferencia As DataSet
    Dim DataTable_Transferencia As DataTable

    Dim DataSet_Fornecedores As DataSet
    Dim DataTable_Fornecedores As DataTable

    Dim ItemDataRow As DataRow

    ''' <summary>
    ''' This initializer runs once per form instance, before the constructor body and so before
    ''' InitializeComponent.
    ''' </summary>
    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    ''' <summary>
    ''' Like the other tables, this field starts as Nothing.
    ''' </summary>
    Dim DataTABLE_Pedido As DataTable
End Class
