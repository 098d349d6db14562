Imports ClassesMisterChef
Imports ClassesMisterChef.Fornecedor
Imports ClassesMisterChef.ProdutoCombo
Imports DevExpress.XtraEditors

Partial Public Class FRM_Cadastro_Combo
    Inherits DevExpress.XtraEditors.XtraForm

    Dim gravando As Boolean = False
    Dim VariavelGravacao As Boolean = False

    'Required by the Windows Form Designer

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, since from a finalizer they
        ' may already be gone. components stays Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
