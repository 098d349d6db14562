' Declares, as a partial class, a DevExpress XtraForm that holds coupon details in private string
' fields, a deleted flag and a DataSet, plus grids, buttons, labels and numeric text boxes. The
' constructor builds the controls, and Dispose releases the component container before the base
' form.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.IO.Ports
Imports DevExpress.XtraEditors
Imports System.Media
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public, unlike the other fields, so code outside the form can read or set it.
    ''' </summary>
    Public arzTipo As String
    ''' <summary>
    ''' Coupon values, including total and date, are kept as strings, so any numeric or date use
    ''' needs conversion.
    ''' </summary>
    Private CupomNumero As String
    Private CupomHora As String
    Private CupoData As String
    Private CupomMesa As String
    Private CupomCliente As String
    Private CupomTotal As String
    Private CupomCaixa As String
    Private TelaTP As String
    Private CupomLojaCliente As String
    Private CupomCOO As String
    Private CupomBNF As String
    Private CupomExcluido As Boolean
    ''' <summary>
    ''' Created by the field initializer, which runs right after MyBase.New and before
    ''' InitializeComponent.
    ''' </summary>
    Private dsV As New System.Data.DataSet

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The control fields stay Nothing until InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, only the base class is disposed and the container is left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves its
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PbarraOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataCaixa As Controles.TextoNumerico
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDataCaixa As System.Windows.Forms.Label
    Friend WithEvents lblNCaixa As System.Windows.Forms.Label
    Friend WithEvents lblNCupom As System.Windows.Forms.Label
    Friend WithEvents txtMesaPesquisa As Controles.TextoNumerico
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
#End Region

End Class
