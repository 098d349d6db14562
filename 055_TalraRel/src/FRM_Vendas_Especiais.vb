' A DevExpress XtraForm that declares grid controls, grid columns, repository editors and touch
' buttons. Its constructor builds the controls with one of two designer initializers, chosen by
' frmSize(). Public fields carry a product code, a product name and two flags that code outside
' the class can set or read. Two private integers hold per-instance state.
Partial Public Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public Sub New()
        ' The base form is constructed first, then exactly one layout initializer runs, so the
        ' controls come from a single layout.
        MyBase.New()

        'This call is required by the Windows Form Designer.


        If Me.frmSize() = True Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
        End If

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; on the finalizer path
        ' (disposing False) they are left alone.
        If disposing Then
            ' components stays Nothing until an initializer assigns it, so this guard covers a
            ' form disposed before initialization.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events once an initializer assigns
    ''' the fields.
    ''' </summary>
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaEspecial As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These two columns are Protected rather than Friend, so derived forms can reach them.
    ''' </summary>
    Protected WithEvents ColunaMarcado As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMenos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAdicional As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcEspecial As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemMais As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaCodigoEspecial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidadeEspecial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMenos As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaCodigoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPrecoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbNomeProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtExibe As System.Windows.Forms.Label
    Friend WithEvents PbSobeAdicional As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDesceAdicional As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbSobeCompo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDesceCompo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaUmAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNaoVenderAdicional As DevExpress.XtraGrid.Columns.GridColumn
#End Region

    ''' <summary>
    ''' Public fields with no validation; the code and name default to Nothing until a caller sets
    ''' them.
    ''' </summary>
    Public CodigoProduto As String
    Public NomeProduto As String
    ''' <summary>
    ''' Starts False on each new instance and is public, so code holding the form can read it.
    ''' </summary>
    Public FinalizouEspecial As Boolean = False

    Public EspecialCascata As Boolean

    Private qMaximo As Integer

    Private AdicionalCascata As Integer


End Class
