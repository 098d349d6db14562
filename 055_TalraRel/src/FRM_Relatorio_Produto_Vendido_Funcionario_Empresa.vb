' Holds the designer-side half of a DevExpress report form: the constructor builds the form and
' then runs InitializeComponent, and the Dispose override releases the component container before
' handing off to the base form. WithEvents fields expose the grids, date editors, Stimulsoft
' panels and buttons, and PowerTouch buttons and menu items. Private fields start from fixed
' defaults.
Imports ClassesSelleRioNet
Imports SegurancaSelleRio.Util
Imports SegurancaSelleRio.Controles
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

Partial Public Class FRM_Relatorio_Produto_Vendido_Funcionario_Empresa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "  CÓDIGO GERADO PELO WINDOWS FORM  "

    ''' <summary>
    ''' Any extra setup must go after InitializeComponent, because the WithEvents control fields
    ''' stay Nothing until they are assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada exigida pelo Windows Form
        InitializeComponent()

        'Adicionar qualquer inicialização após a chamada a InitializeComponent()

    End Sub

    'Form substitui Dispose para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, so the container's managed
        ' components are released on that path and not during finalization.
        If disposing Then
            ' The Nothing check keeps a form whose container was never created from throwing here.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses attach to them, and assigning a new
    ''' instance to one of these fields moves those handlers to that instance.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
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
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
#End Region


    ''' <summary>
    ''' ArmazenaMarcado starts False and ArmazenaExpandeLoja starts True; both selection strings
    ''' start empty rather than Nothing.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""

    ''' <summary>
    ''' CarregandoTela starts True when the form is created.
    ''' </summary>
    Private CarregandoTela As Boolean = True
    ''' <summary>
    ''' These two export strings have no initializer, so they start as Nothing, unlike the selection
    ''' strings above, which start empty.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

End Class
