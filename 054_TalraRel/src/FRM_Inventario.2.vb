Imports System.Data.SqlClient
Imports RenroNex.Types.Text
Imports RenroNex.Types.RTF
Imports RenroNex.Messages
Imports RenroNex.Common
Imports RenroNex.SqlDB
Imports RenroNex.CrystalReports
Imports RenroNex.LayoutGrid
Imports RenroNex.Atualizacao
Imports RenroNex.FiltroPesquisa
Imports RenroNex.Enumeracoes

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Sets up the form and its controls; every control below is created inside
    ''' InitializeComponent, so none may be used before that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Assigned before InitializeComponent, so anything the designer setup triggers already
        ' sees this value and not the field's default.
        regKey = "DevExpress\XtraGrid\Layouts\MainLayout"

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose; from finalization they may
        ' already be gone and must not be touched.
        If disposing Then
            ' components stays Nothing when the designer created no container-owned component, so
            ' it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Kept outside the If so the base form releases its own window handle and controls on both
        ' paths.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
