Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run first because it creates every control used below.
    ''' </summary>
    Sub New()

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        Me.PBLogo2NFD.Visible = True
        Me.PBLogoNFD.Visible = False

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. The finalizer path skips
        ' them because they may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is always disposed, whichever path is taken.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These forms are created by field initializers, so they exist before InitializeComponent runs
    ''' and last as long as this form. They are not added to components.
    ''' </summary>
    Private FRM1 As New FRM_Pagamento

    Private FRM2 As New FRM_Vendas_Entrega_Mapa_1024x768

    Private FRM3 As New FRM_Entrega_Mapa_Espera

End Class
