' DevExpress XtraForm whose constructor just calls InitializeComponent; three Boolean flags and
' two empty strings hold its state.
Partial Public Class FRM_RelatorioComposicoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' With no initializer, PodeFechar starts as False.
    ''' </summary>
    Private PodeFechar As Boolean
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
