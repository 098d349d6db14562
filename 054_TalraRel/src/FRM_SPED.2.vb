Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Util.Fmt
Partial Public Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

    Dim arzLoja As String = ""
    Dim arzLojaC As String = ""
    Dim arzLojaC2 As String = ""

    'Required by the Windows Form Designer

    ''' <summary>
    ''' InitializeComponent creates every control held in the WithEvents fields. Until it runs they
    ''' are Nothing, and Handles clauses only attach once a field is assigned, so no control code
    ''' may come before this call.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the form holds no non-control components. disposing is
        ' False when called from the finalizer, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base form still releases its controls
        ' and window handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
