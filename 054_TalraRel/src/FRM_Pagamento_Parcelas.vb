' Declares a DevExpress payment-installments form with twelve numbered installment labels, twelve
' value boxes, four name boxes and a bar menu with its dock controls and image list. The
' constructor builds the controls through InitializeComponent, and Dispose releases the shared
' components container before handing off to the base form. The public fields let other code pass
' text values and a counter into the form.
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All four values are kept as String, so any arithmetic on them needs parsing first, and an
    ''' empty or non-numeric value must be handled wherever they are read.
    ''' </summary>
    Public NumeroLinhasVisivel As String, ValorTotalConta As String, ValorParcela As String, CentavosValorTotalPedido As String

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to one
    ''' of these fields moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents lblParcela1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuGaveta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Public counter that starts at zero for each new form instance and can be read or changed by
    ''' any caller.
    ''' </summary>
    Public Contador As Integer = 0
    ''' <summary>
    ''' Stays Nothing unless a component is added to it, which is why Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblCarteira As System.Windows.Forms.Label
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtValor12 As Controles.TextoNumerico
    Friend WithEvents txtValor11 As Controles.TextoNumerico
    Friend WithEvents txtValor10 As Controles.TextoNumerico
    Friend WithEvents txtValor9 As Controles.TextoNumerico
    Friend WithEvents txtValor8 As Controles.TextoNumerico
    Friend WithEvents txtValor7 As Controles.TextoNumerico
    Friend WithEvents txtValor6 As Controles.TextoNumerico
    Friend WithEvents txtValor5 As Controles.TextoNumerico
    Friend WithEvents txtValor4 As Controles.TextoNumerico
    Friend WithEvents txtValor3 As Controles.TextoNumerico
    Friend WithEvents txtValor2 As Controles.TextoNumerico
    Friend WithEvents txtValor1 As Controles.TextoNumerico
    Friend WithEvents txtNome12 As Controles.TextoNumerico
    Friend WithEvents txtNome11 As Controles.TextoNumerico
    Friend WithEvents txtNome10 As Controles.TextoNumerico
    Friend WithEvents txtNome9 As Controles.TextoNumerico

    ''' <summary>
    ''' InitializeComponent must run before anything touches the WithEvents fields, otherwise they
    ''' are still Nothing and their handlers are not attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the call comes from Dispose(), so managed components are released.
    ''' When False, the call comes from finalization, so they are left alone. The base call runs in
    ''' both cases so the form itself is cleaned up.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
