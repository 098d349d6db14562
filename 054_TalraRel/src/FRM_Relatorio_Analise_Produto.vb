' Declares the state and controls of a DevExpress form that shows product data in a grid. Its
' controls are a bar-manager menu with print, export (Excel, HTML, text), OK and exit items, and a
' grid control with two grid views and columns for product, initial date, initial stock,
' purchases, final stock and consumption. Field initializers, including an INI read, run when each
' instance is created, before the constructor calls InitializeComponent. Dispose releases the
' component container before handing off to the base form.
Imports ClassesMisterChefNet
Imports System.Data
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "variaveis"
    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""

    Private ds3 As DataSet
    Private dt3 As DataTable
    ''' <summary>
    ''' Read once per form instance from section Inventario, key Data Anterior, with 0 passed as the
    ''' default argument. The result is converted to Boolean on assignment, so a zero value gives
    ''' False.
    ''' </summary>
    Dim UsaDataAnterior As Boolean = ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("Inventario", "Data Anterior", 0, "C:\ms\misterchefnet\misterchefnet.ini")

    Private LinhaDataRow As DataRow
    ''' <summary>
    ''' Starts True for every new instance, before any control is built.
    ''' </summary>
    Private CarregandoTela As Boolean = True
    Private CodigoCardapio As String
    Private ArmazenaDataExporta As String

#End Region

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Private ArmazenaLojaExporta As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstoqueInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCompras As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstoqueFinal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColConsumo As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Runs after all field initializers, so the INI value and the flags above already hold their
    ''' starting values when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on explicit disposal (disposing True), not on the
        ' finalizer path. The Nothing check skips the call when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the form's own resources are released even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
