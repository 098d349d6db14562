' Partial DevExpress form whose Boolean property reads and writes the field blnCotacaoSimples, and
' which creates its designer components on construction and disposes them on disposal.
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    Public Property CotacaoSimples As Boolean
        Get
            Return blnCotacaoSimples
        End Get
        Set(ByVal value As Boolean)
            blnCotacaoSimples = value
        End Set
    End Property

#Region "Properties"
    Dim MarcarTodos As Boolean = True
    Dim InicioTela As Boolean = False
    Dim NumeroLojasSelecionadas As Integer = 0
    Dim SelecionouLojas As Boolean = False
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
#End Region

#Region "Classe Construtora - Padrão"
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal, not during finalization, and only
        ' when one was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's disposal runs in every case.
        MyBase.Dispose(disposing)
    End Sub


#End Region

End Class
