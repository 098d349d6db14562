Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run before any control field below is read, since until then they
    ''' are all Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; a finalizer pass
        ' arrives with disposing False and must not touch other managed objects.
        If disposing Then
            ' The container stays Nothing when the designer added no component that needs
            ' disposal, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own window handle and controls.
        MyBase.Dispose(disposing)
    End Sub

    Protected arzNewRowNFe As Boolean = False
    Protected arzCodigoRefNFe As String = ""
    Protected arzNomeProdutoNfe As String = ""
    Protected arzFornecedorNFe As String = ""
    Protected arzCodFornecedorNFe As String = ""
    Protected arzUnCompra As String = ""

    Protected abriu As Boolean = True
    Protected gravando As Boolean = False

    ''' <summary>
    ''' Unlike the other columns this one is Protected rather than Friend, so forms that inherit
    ''' this class from another assembly can still reach the product name column.
    ''' </summary>
    Protected WithEvents ColunaNomeProduto As DevExpress.XtraGrid.Columns.GridColumn

End Class
