' Defines a DevExpress XtraForm whose constructor runs InitializeComponent to create the grids,
' grid columns, date editors, check boxes and buttons held in the WithEvents fields, so event
' handlers can attach to them through Handles clauses. Private fields keep per-form state with
' fixed starting values: Boolean flags, selection strings that start empty, two export strings
' that start as Nothing, and a report title string. Dispose releases the designer's components
' container before handing off to the base form.
Partial Public Class FRM_Relatorio_Cupom_Modo_Emergencial
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCOO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColOrdemNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel

    ''' <summary>
    ''' These Boolean flags start with opposite values, ArmazenaMarcado False and
    ''' ArmazenaExpandeLoja True, so each reflects its starting state before any handler changes it.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    ''' <summary>
    ''' With no initializer, this and ArmazenaLojaExporta stay Nothing until assigned; VB string
    ''' concatenation treats Nothing as an empty string.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String
    ''' <summary>
    ''' Starts True when the form is created; nothing in this class sets it to False.
    ''' </summary>
    Private CarregandoTela As Boolean = True

    Private ArmazenaRelatorio As String = "Cupons Modo Emergencial"

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, since every WithEvents field
    ''' is Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects
        ' such as the components container must not be touched.
        If disposing Then
            ' The container is Nothing when no component needed it, so the check prevents a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called in both branches, after the container is released, so the base form always frees
        ' its own window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
