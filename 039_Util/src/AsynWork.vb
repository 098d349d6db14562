' Runs one delegate and shows any exception it throws in an error message box owned by FormOwner.
' ThreadComplete is raised afterwards, with null sender and arguments, whether the call succeeded
' or failed.
Imports System.Windows.Forms

Public Class AsynWork
    Public m_callMethod As System.Threading.ThreadStart
    Public FormOwner As Form
    Event ThreadComplete As System.ComponentModel.HandledEventHandler

    Public Sub New(ByVal callMethod As System.Threading.ThreadStart)
        m_callMethod = callMethod
    End Sub

    Public Sub DoWork()
        Dim ex As Exception = Nothing
        Try
            m_callMethod.Invoke()
        Catch ex
            MessageBox.Show(FormOwner, ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            RaiseEvent ThreadComplete(Nothing, Nothing)
        End Try
    End Sub
End Class
