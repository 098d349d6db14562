' Holds the state and controls of a DevExpress form: a menu bar with export, mark-all, unmark-all,
' validate and finish buttons, a store grid with marking, code, city, state, received and sent
' columns, a progress bar and a zip control. The connection and the export type are field
' initializers, so both are set as soon as an instance is created. The constructor only runs
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports ClassesDraveDex.Configuracoes
Imports Util.Arredondamentos

Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm


    Dim AllowClose As Boolean
    Dim UsarNET As New ClassesDraveDex.ClassesInternet

    ''' <summary>
    ''' Built from whatever Config.ConexaoDados holds at construction time, before the constructor
    ''' body runs, so later changes to that setting do not reach this form.
    ''' </summary>
    Private con As New ClassesDraveDex.claConnection(Config.ConexaoDados)
    Dim ds As DataSet
    Dim dt As DataTable
    Dim ItemDataRow As DataRow

    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnValidaUltimaImportacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcaTodas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Private WithEvents AxActiveZip1 As AxACTIVEZIPLib.AxActiveZip


    ''' <summary>
    ''' Starts as Total until other code assigns a different value of the enum.
    ''' </summary>
    Dim tipoExportacao As FRM_Exporta_Cadastro_Produtos_Seleciona.TipoExportacao = FRM_Exporta_Cadastro_Produtos_Seleciona.TipoExportacao.Total

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbControl3 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ColunaMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaRecebido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEnviado As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Code that touches the controls belongs after this call, since it is the designer's setup
    ''' step.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not on the finalizer path,
        ' and the check skips the case where the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
