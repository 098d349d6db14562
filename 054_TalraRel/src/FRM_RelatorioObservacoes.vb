' Declares the state and controls of a DevExpress form: private flags and selection strings, plus
' WithEvents fields for a bar menu whose items cover printing and export to Excel, HTML and text,
' along with labels, a panel, an image list and editor repositories. The constructor runs
' InitializeComponent before the form is used. Dispose releases the components container before
' handing off to the base form.
Partial Public Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' With no initializer this Boolean starts as False, the same value MarcarTodos is given
    ''' explicitly.
    ''' </summary>
    Private PodeFechar As Boolean
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these fields receive their events;
    ''' assigning a different control to such a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeCompostos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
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
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcelComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarTXTComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXTProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuObservacoes40Colunas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnObservacoesSubgrupos40Colunas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionaProdutosTodosAtendentes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Dim at class level declares a Private field, separate from SelecaoLojasC; both start as an
    ''' empty string rather than Nothing.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not during finalization, so the
        ' managed components are released only then; the Nothing check covers a container that was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own resources are freed even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
