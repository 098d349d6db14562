' Declares the state fields and DevExpress controls of a form with a bar menu, a panel and a grid,
' where the print and Excel, HTML and TXT export submenus each hold a Valor and a Produto button.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' designer's component container before handing off to the base form.
Imports ClassesDraveDex
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Partial Public Class FRM_RelatorioConsumoClientes : Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' These two flags start at False and True for each new form instance.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' These have no initializer, so they stay Nothing until some code assigns them.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to each control's events whenever the
    ''' field is assigned.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExporta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaHTML As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcelValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcelProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHTMLValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHTMLProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXTValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXTProduto As DevExpress.XtraBars.BarButtonItem
#Region "Propriedades e metodos da tela"

#End Region

#Region "Métodos de eventos da Tela"

#End Region
    ''' <summary>
    ''' Starts True because field initializers run before the constructor body calls
    ''' InitializeComponent.
    ''' </summary>
    Dim CarregandoTela As Boolean = True

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization and managed components must
        ' not be touched; components can also be Nothing if the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup runs in every case, whatever happened to components.
        MyBase.Dispose(disposing)
    End Sub
End Class
