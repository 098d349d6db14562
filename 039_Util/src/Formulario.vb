''' <summary>
''' Thin wrappers that process pending UI messages and block the calling thread.
''' </summary>
Public Class Formulario

    Public Shared Sub evento()
        Windows.Forms.Application.DoEvents()
    End Sub

    Public Shared Sub dorme(ByVal milliSeconds As Integer)
        Threading.Thread.Sleep(milliSeconds)
    End Sub

End Class
