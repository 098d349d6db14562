' Declares the form's public DataSet and a grid column field, builds the form's controls through
' InitializeComponent, and releases the components container when the form is disposed.
Imports System.Data.SqlClient
Imports Classes.BaseDados
Imports Classes.InformacoesProduto
Imports Classes.Produto
Imports Microsoft.SqlServer.Management.Smo
Imports Classes
Imports Impressao.Balanca
Imports Impressao.Impressao
Imports System.IO.Ports
Imports MisterChefNet.MenuPrincipal
Imports Util.Helper

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

    ''' <summary>
    ''' Public and created empty with the form, so outside code can fill or read it.
    ''' </summary>
    Public dsV As New DataSet

#End Region

    Protected WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New()
        InitializeComponent()


    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and the null check covers a form with
        ' no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


End Class
