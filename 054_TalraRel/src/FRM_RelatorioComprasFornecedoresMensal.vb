' Declares part of a DevExpress form class: the fields that hold the form's state and its
' controls, plus the constructor and the disposal override. The constructor calls
' InitializeComponent so the controls declared here are created before the form is used. The
' Boolean, String and data fields start at fixed defaults and stay that way until other code
' assigns them. Dispose releases the shared components container and then hands off to the base
' form.
Imports Taldavia.Relatorios
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraBars

Partial Public Class FRM_RelatorioComprasFornecedoresMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts False, so a first toggle of the select-all state begins from "nothing marked".
    ''' </summary>
    Dim MarcarTodos As Boolean = False

    ''' <summary>
    ''' Starts True, unlike the other Boolean flags, so the stores start out expanded.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' No initializer, so Visual Basic sets it to False until code changes it.
    ''' </summary>
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Both store-selection strings start as empty strings rather than Nothing, so string
    ''' operations on them work before any selection is made.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' These data holders, and DataTable_Balancete below, are Nothing until assigned. Code must
    ''' fill them before reading them.
    ''' </summary>
    Dim DS_Balancete As DataSet
    Dim LinhaDataRow As DataRow

    ''' <summary>
    ''' Each control reference is declared WithEvents, so Handles clauses can bind to it. Assigning
    ''' a new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeCompras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl

    Dim DataTable_Balancete As DataTable

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls make up the filter area: Stimulsoft outlook panels for stores and period, a
    ''' store grid with its columns, the end-date editor and the check box.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBonificados As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Built once per form instance, when fields are initialised: red text, Color.Empty for the
    ''' second colour, and an Arial 8 bold font.
    ''' </summary>
    Dim footerApp As DevExpress.Utils.AppearanceDefault = New DevExpress.Utils.AppearanceDefault(Color.Red, _
                                                                                                  Color.Empty, _
                                                                                                  New Font("Arial", _
                                                                                                           8, _
                                                                                                           FontStyle.Bold))

    ''' <summary>
    ''' Visual Basic runs the field initialisers above before InitializeComponent, so footerApp and
    ''' the flag defaults already exist when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (the finalizer path), the container is skipped, so managed
        ' components are released only on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
