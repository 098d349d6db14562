' Declares part of a DevExpress form with its working fields, a bar-manager menu and grid
' controls. The constructor builds the controls through InitializeComponent. Dispose releases the
' designer's component container before the base form's own cleanup.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports RenroNex
Imports TalraRel.Classes
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports System.Web
Imports ClassesMisterChefNet

Partial Public Class FRM_Relatorio_Folha_de_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim ds3 As DataSet
    Dim dt3 As DataTable
    ''' <summary>
    ''' Read from the Inventario section, key Data Anterior, of the ini file, with 0 as the default.
    ''' As a field initializer it runs each time a form instance is constructed, before the
    ''' constructor body calls InitializeComponent. The value is then converted to Boolean.
    ''' </summary>
    Dim UsaDataAnterior As Boolean = Config.LeDadoArquivoIni("Inventario", "Data Anterior", 0, "C:\ms\misterchefnet\misterchefnet.ini")
    Dim LinhaDataRow As DataRow
    Dim CarregandoTela As Boolean = True
    Dim CodigoCardapio As String
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String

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
    Private MarcarTodos As Boolean = True

    'Exigido pelo Windows Form Designer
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

    ''' <summary>
    ''' InitializeComponent must run here so the WithEvents controls declared above exist before any
    ''' handler or later code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer added no container-held components.
        ' disposing is False when the finalizer calls this, and managed objects must not be
        ' touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whatever the value of disposing, so the base XtraForm always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
