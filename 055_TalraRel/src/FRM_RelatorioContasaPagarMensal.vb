' Partial half of a DevExpress XtraForm for a monthly accounts-payable report: it declares the
' form's controls (store selection grid and panel, period panel with an end-date editor and filter
' button, and a grid with twelve month-named columns plus a total) together with private fields
' for selection and export state. The constructor only runs InitializeComponent, which must happen
' before any of these WithEvents fields are touched, because until then they are Nothing.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.FuncoesGlobais
Imports ClassesMisterChefNet.SQL
Imports System.Web
Imports System.Data.OleDb

Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls with Handles clauses.
    ''' Reassigning a field moves its event wiring to the new instance.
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
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Twelve month columns plus ColunaTotal are kept as separate fields, so code can address each
    ''' month's column directly rather than by index.
    ''' </summary>
    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization. Only then
        ' is it valid to dispose the managed components container.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Dim at class level is Private, the same access as the neighbouring Private fields. It starts
    ''' False.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False

    Private ArmazenaExpandeLoja As Boolean = True

    ''' <summary>
    ''' Both selection strings start as "" rather than Nothing, so they are non-null from
    ''' construction.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' Without an initializer these export and date fields are Nothing until some code assigns
    ''' them.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String


    Private ArmazenaDtEscolhida As String

    ''' <summary>
    ''' Appearance with red bold Arial 8 text and Color.Empty, meaning no background colour is set.
    ''' Each form instance creates its own.
    ''' </summary>
    Dim footerApp As New DevExpress.Utils.AppearanceDefault(System.Drawing.Color.Red, System.Drawing.Color.Empty, New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold))

    ''' <summary>
    ''' MyBase.New must run before InitializeComponent so the XtraForm is fully constructed before
    ''' controls are added to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
