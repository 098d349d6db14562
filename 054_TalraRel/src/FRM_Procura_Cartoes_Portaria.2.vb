Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Protected WithEvents ColunaNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_NomePg As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' InitializeComponent must run first. Every WithEvents field stays Nothing until it is
    ''' assigned there, and any code touching a control before that call throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pela Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit Dispose path. When disposing is False the
        ' call comes from the finalizer, and managed objects may already be finalized. The list is
        ' Nothing when no component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on both paths so the form's window handle and the controls are
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
