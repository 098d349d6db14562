' Declares the controls, flags and data holders of a DevExpress form, along with its construction
' and disposal. The constructor builds the controls through InitializeComponent, after which the
' WithEvents fields let handlers bind to the grid, its columns and the menu buttons. Several
' DataSet and DataTable pairs start as Nothing and must be filled before any code reads them.
' Dispose releases the components container before the base form.
Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so that methods in this partial class can attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImpressos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PbMenuOperacoesGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit

    ''' <summary>
    ''' Public, so code outside the form can set these flags, unlike the fields declared with Dim
    ''' below, which are private to the class.
    ''' </summary>
    Public arzIST As Boolean
    Public arzUPT As Boolean
    Public arzDEL As Boolean
    Public BloqueiaMotivo As Boolean
    Dim arzProdutoComposto As Boolean
    Dim arzProdutoProcessado As Boolean
    Dim AllowClose As Boolean

    ''' <summary>
    ''' Each DataSet is paired with a DataTable, and both stay Nothing until they are assigned.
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

    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    Dim DataTABLE_Pedido As DataTable

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MyBase.New runs first so the base form exists, and InitializeComponent then creates the
    ''' controls, which are Nothing until it returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is disposed only when disposing is True, and the base Dispose runs
    ''' in either case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
