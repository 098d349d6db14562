' Declares the controls and state of a DevExpress form whose grid has category and product columns
' (caixa, grupo, subgrupo, código, produto), twenty-four numbered columns Col00 to Col23, and a
' day-total column, alongside touch buttons, a menu, a timer and a combo and check box. The
' constructor builds every declared control before the form is used. Dispose frees the component
' container together with the base form. Private fields hold selection, expansion and loading
' flags, plus two strings kept for exporting.
Partial Public Class FRM_Visualiza_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent creates, configures and wires the WithEvents controls declared below, so
    ''' any code that touches them must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only during an explicit dispose, not from finalization, and
        ' only if one was ever created, since a form with no container-held components leaves it
        ' Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, in both the disposing and finalizing paths, so the form's own
        ' window and controls are released even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColTotalDia As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Col00 through Col23 form a run of twenty-four consecutive numbered columns, and ColTotalDia
    ''' sits beside them as a separate total column.
    ''' </summary>
    Friend WithEvents Col00 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col01 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col02 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col03 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col04 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col06 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col07 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col09 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cbTodos As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkCaixa As Stimulsoft.Controls.StiCheckBox
#End Region

#Region "Formulario"
    ''' <summary>
    ''' The form starts with the marked flag off and the store-expansion flag on, so these defaults
    ''' apply until code changes them.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Both store-selection strings start as VazioTxt rather than Nothing, so comparisons against
    ''' VazioTxt work before any selection is made.
    ''' </summary>
    Private SelecaoLojaC As String = VazioTxt
    Private SelecaoLoja As String = VazioTxt
    ''' <summary>
    ''' This flag starts True, so any check made while the form is still being built sees it as
    ''' loading until code sets it False.
    ''' </summary>
    Private CarregandoTela As Boolean = True
#End Region
#Region "Exportar"
    ''' <summary>
    ''' These export values have no initializer, so they are Nothing until assigned and must be set
    ''' before an export reads them.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String
#End Region

End Class
