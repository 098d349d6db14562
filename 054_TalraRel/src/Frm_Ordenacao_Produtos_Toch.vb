' Holds the per-instance state of a form, including integer indices, Boolean flags and
' string/Boolean pairs, alongside its DevExpress controls: simple buttons, a bar manager with four
' dock controls, bar items, a sub-menu and a popup menu. The controls are Friend WithEvents
' fields, so event handlers bind to them by Handles clauses.
Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three indices start at 0 as Integer fields, so 0 is also the value read before any
    ''' assignment.
    ''' </summary>
    Private IndiceGrupos As Integer
    Private IndiceProdutos As Integer
    Private IndiceObservacoes As Integer

    ''' <summary>
    ''' Both flags start False and, as form fields, keep their values between event handlers for the
    ''' life of the form instance.
    ''' </summary>
    Private AllowClose As Boolean
    Private TrocandoOrdem As Boolean

    ''' <summary>
    ''' Each String field starts as Nothing rather than an empty string; each is paired with the
    ''' Boolean declared right after it.
    ''' </summary>
    Private arzCodProduto As String
    Private arzProd_OrigemMaisVendido As Boolean

    Private arzOrdemProduto As String
    Private arzProd_DestinoMaisVendido As Boolean

    ''' <summary>
    ''' Assigning a new object to a WithEvents field moves its Handles bindings to that object.
    ''' </summary>
    Friend WithEvents btnOrdemAlfabetica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaTudo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOrdemAlfabeticaTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMaisVendidos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTrocaOrdem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGrupoDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravarLojas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCopiaOutrasLojasOrdemSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiaOutrasLojasOrdemMaisVendidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnOperacoes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGrupoSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoesSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoesDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacaoDigitada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes3 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Starts as Nothing until assigned, like the other String fields.
    ''' </summary>
    Private arzGrupo As String

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
