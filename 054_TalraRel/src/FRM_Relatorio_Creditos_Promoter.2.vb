' Part of a DevExpress form class, holding its constructor, its disposal and five private fields
' with their starting values.
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports RalreTix.Models
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo



Partial Public Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm

    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim CarregandoTela As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True, not on the finalizer path;
        ' the base Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
