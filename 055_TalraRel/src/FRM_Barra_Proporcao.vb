''' <summary>
''' A form that blocks every close request while the private flag AllowCloseFRM is False, which is a
''' Boolean's default value, and lets the form close once the flag is True.
''' </summary>
Public Class FRM_Barra_Proporcao

    Private AllowCloseFRM As Boolean

    Private Sub FRM_Importacao_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Cancel is set on both branches, so this flag alone decides, replacing any value
            ' earlier handlers left in e.Cancel.
            If AllowCloseFRM Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
