Partial Public Class FRM_Tempo

    ''' <summary>
    ''' Designer-built wait form showing one image; the constructor only has to run
    ''' InitializeComponent before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
