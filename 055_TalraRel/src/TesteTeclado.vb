' An empty DevExpress XtraForm whose constructor only builds its controls through
' InitializeComponent.
Imports DevExpress.XtraEditors

Public Class TesteTeclado
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
