' Partial form class for the commission report: it holds form-level flags and two empty selection
' strings, calls InitializeComponent on construction, and disposes its component container.
Imports DevExpress.XtraEditors
Imports RenroNex.Util
Imports RenroNex.MisterChefHelpers
Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ArmazenaMarcado As Boolean = False
    Dim ExpandirLojas As Boolean = True
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim CarregandoTela As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check prevents a null call, components are freed only when disposing, and
        ' the base Dispose always runs afterwards.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
