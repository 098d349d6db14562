Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports RenroNex
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each form instance creates its own DataSet, so separate instances of this screen do not
    ''' share production data.
    ''' </summary>
    Dim DataSet_Producao As New DataSet
    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"

    ''' <summary>
    ''' InitializeComponent must run before any control field below is used. Until it does, every
    ''' WithEvents field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when called from a
        ' finalizer (disposing False), other managed objects may already be finalized, so they are
        ' left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the designer components are released before the form's own
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer

End Class
