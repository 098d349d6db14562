' Creates the form's controls on construction and frees its designer component container when the
' form is disposed.
Imports DevExpress.XtraEditors

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ArmazenaMarcado As Boolean = False
    Dim SelecaoLojaC As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped during finalization, when disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
