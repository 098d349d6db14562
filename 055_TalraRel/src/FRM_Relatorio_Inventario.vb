' A DevExpress XtraForm partial class that declares the form's state fields, its designer-created
' controls and its setup and teardown. The constructor builds every control through
' InitializeComponent. The Dispose override releases the designer's component container before
' handing off to the base form. The controls include a grid and outlook panels from Stimulsoft,
' two date editors, two check boxes and a second grid with calculator, lookup and date repository
' editors.
Partial Public Class FRM_Relatorio_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts False, while ArmazenaExpandeLoja below starts True.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Both selection strings start empty rather than Nothing, so string operations on them work
    ''' before any assignment.
    ''' </summary>
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    ''' <summary>
    ''' True from construction onward until some code sets it False.
    ''' </summary>
    Private CarregandoTela As Boolean = True
    ''' <summary>
    ''' These two have no initializer, so they hold Nothing until assigned.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal runs only on the explicit path, since managed objects must not be touched from
        ' a finalizer, and the container can be Nothing when the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves any Handles-bound event
    ''' handlers onto it.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that grid columns reference, so one instance can serve
    ''' several columns.
    ''' </summary>
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMotivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
End Class
