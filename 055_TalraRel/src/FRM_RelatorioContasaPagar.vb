' Declares the state and designer-held controls of a DevExpress XtraForm: date, numeric and check
' editors, a grid of stores, a result grid with its columns, and print and export menu buttons.
' The constructor builds these controls through InitializeComponent, and Dispose releases the
' components container before handing off to the base form. The plain fields hold flags and
' strings that any member of the partial class can share. The MisterNetECF import is compiled in
' only when the FRANQUIA constant is not 1.
Imports System
Imports System.Text.UnicodeEncoding
Imports TalraRel.ClassesSelleRioNet
Imports System.Math
Imports Util
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports Controles
#If FRANQUIA <> 1 Then
Imports TalraRel.MisterNetECF
#End If

Partial Public Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The two flags start False and True, and CarregandoTela also starts True, so code reading
    ''' them before any assignment sees these values, not the Boolean default of False.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim CarregandoTela As Boolean = True
    ''' <summary>
    ''' These strings have no initializer, so they hold Nothing until assigned; concatenation treats
    ''' them as empty, but calling a member such as Length on them throws.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String

    Dim ArmazenaDtEscolhida As String
    Dim ArmazenaTextoAtrasado As String

    ''' <summary>
    ''' Container that the designer code can fill with non-visual components; it stays Nothing if
    ''' none are added, which Dispose checks for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field below is Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; on the finalizer path
        ' disposing is False, so the container is left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the flag is, so the form's own handle and child controls are
        ' still released when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control to one hooks any Handles clauses
    ''' for it, and assigning a new control moves those handlers over.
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col_NControle As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Unlike the other columns, this one is Protected, so derived forms can reach it but other
    ''' classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents Col_Compensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Vencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Credor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Documento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtEmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CbDataEscolhida As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ChkAtrasadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Range editors from the imported Controles library, declared like the other controls and
    ''' created by InitializeComponent.
    ''' </summary>
    Friend WithEvents txtNumeroInicio As Controles.TextoNumerico
    Friend WithEvents txtNumeroFim As Controles.TextoNumerico
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Plano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkControle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Col_Plano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPagas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAbertas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExcluidas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Col_Historico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_MotivoDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_OperadorDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DataDelete As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Print and export menu items are also WithEvents fields, so any click handlers for them are
    ''' wired when the designer assigns them.
    ''' </summary>
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
