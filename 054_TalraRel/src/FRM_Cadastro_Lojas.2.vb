' Partial form with three state fields, whose constructor builds the designer controls and whose
' Dispose frees the component container before the base form cleans up.
Imports Stimulsoft.Controls
Imports System.Data.SqlClient
Imports System.Web.HttpUtility
Imports System.Web
Imports FuncoesMisterChef
Imports DevExpress.XtraEditors

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Protected inserindo As Boolean = False
    Dim FrmOpen As Boolean = True
    Dim _id_modeloloja As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and the Nothing check skips a form
        ' that has no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
