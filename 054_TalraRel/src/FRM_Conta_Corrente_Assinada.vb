' Declares the fields of a DevExpress form whose menu is a BarManager with one bar, sub-menus and
' buttons, together with its dock controls, image list, repository editors, a fiscal menu object,
' a payment form reference and a Boolean flag; the WithEvents fields let their events be handled
' through Handles clauses.
Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Unlike the other WithEvents fields, this one is created at construction through New, so it
    ''' is never Nothing when the form starts.
    ''' </summary>
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCreditos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarManager docks bars through four dock controls, one for each edge of the form.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExtrato40Col As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExtrato80Col As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutosContaSelecionada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExtratoTodos40Col As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutosTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuBloquearContaAssinada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesbloquearContaAssinada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpa As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declared with Dim at class level, so it is private and stays Nothing until assigned.
    ''' </summary>
    Dim FRM1 As FRM_Pagamento
    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Public modoContingencia As Boolean
    Private components As System.ComponentModel.IContainer
End Class
