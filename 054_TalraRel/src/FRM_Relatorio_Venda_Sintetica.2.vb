' DevExpress form that builds its controls when created, keeps a dataset, a table and an
' ArrayList, and frees its components when disposed.
Partial Public Class FRM_Relatorio_Venda_Sintetica
    Inherits DevExpress.XtraEditors.XtraForm

    Dim DS_2 As New DataSet
    Dim Table As New DataTable
    Dim arraySelectedRows As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; finalizer calls pass False and skip
        ' them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
