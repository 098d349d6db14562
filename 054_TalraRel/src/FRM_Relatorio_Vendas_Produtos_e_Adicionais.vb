' Holds the state fields and control fields of a DevExpress XtraForm partial class, together with
' its constructor and disposal. The controls are declared WithEvents, so methods in the class can
' attach to their events with Handles clauses. Construction runs InitializeComponent. Disposal
' releases the components container first and then the base form.
Imports RenbeTia.Controles.GerenciarComboBox
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.Utils

Partial Public Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts True and keeps that value until some member of the class assigns it.
    ''' </summary>
    Dim expande As Boolean = True
    ''' <summary>
    ''' Both query strings start as empty strings rather than Nothing, so String members such as
    ''' Length can be called on them before any assignment without throwing.
    ''' </summary>
    Dim queryLojaC As String = ""
    Dim queryLoja As String = ""

    ''' <summary>
    ''' One Dim with a single As clause makes both fields String. With no initializer, each starts
    ''' as Nothing, unlike the query strings above.
    ''' </summary>
    Dim expData, expLoja As String

    ''' <summary>
    ''' WithEvents lets a method declared with Handles on one of these fields receive that control's
    ''' events. If the field is assigned a new control, those handlers move to the new control.
    ''' </summary>
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Starts True, like expande, until a member of the class changes it.
    ''' </summary>
    Dim frmOpen As Boolean = True

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only when disposing is True. AndAlso short-circuits, so a
        ' components field left as Nothing is never dereferenced.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths and after the container, so the form itself is torn
        ' down last.
        MyBase.Dispose(disposing)
    End Sub

End Class
