' Holds the fields and the construction and disposal logic of a DevExpress XtraForm. The fields
' are a bar-manager menu with its buttons and dock controls, numeric text inputs with a checkbox
' inside a group box, bank code and name inputs, grid columns, and a few private state values.
' Controls are declared WithEvents, so any method with a Handles clause for them is wired up
' automatically whenever a field is assigned.
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public Boolean flags that any code holding the form can set; each starts at False.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' Private state with explicit starting values: VariavelGravacao starts False, while Row,
    ''' CodigoNovo and GUID start at 0, Nothing and Nothing.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    Private Row As Double
    Private CodigoNovo As String
    Private GUID As String

    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents groupDebitoAutomatico As System.Windows.Forms.GroupBox
    Friend WithEvents lblDigitoConvenio As System.Windows.Forms.Label
    Friend WithEvents txtDigitoConvenio As Controles.TextoNumerico
    Friend WithEvents txtCodigoConvenio As Controles.TextoNumerico
    Friend WithEvents lblCodigoConvenio As System.Windows.Forms.Label
    Friend WithEvents ckbHabilitado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDigitoVerificadorContaCorrente As Controles.TextoNumerico
    Friend WithEvents lblDigitoVerificadorAgencia As System.Windows.Forms.Label
    Friend WithEvents txtDigitoVerificadorAgencia As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCpfCnpj As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNomeFavorecido As Controles.TextoNumerico
    Friend WithEvents ColDVAgencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDVContaCorrente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeFavorecido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCpfCnpf As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIdContaFinanceira As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' The only private flag here that starts True; the others begin False.
    ''' </summary>
    Private AberturaTela As Boolean = True

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNomeBanco As Controles.TextoNumerico
    Friend WithEvents txtCodigoBanco As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts False like VariavelGravacao.
    ''' </summary>
    Private excluindo As Boolean = False

    ''' <summary>
    ''' Calls InitializeComponent before anything else, so the control fields are populated before
    ''' other code can reach them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not finalization, and components
        ' may be Nothing, so both are checked before releasing the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form releases its own resources even when the container
        ' was skipped.
        MyBase.Dispose(disposing)
    End Sub
End Class
