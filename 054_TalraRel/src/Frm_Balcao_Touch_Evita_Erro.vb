''' <summary>
''' On load the form hides itself and sets one button to 88 by 56, then closes itself, ignoring
''' exceptions from either step, and finally disposes itself.
''' </summary>
Public Class Frm_Balcao_Touch_Evita_Erro

    Private Sub Frm_Balcao_Touch_Evita_Erro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.Visible = False
            btnMudaOperador_FechaConta.Size = New Size(88, 56)

        Catch ex As Exception

        End Try

        Try
            Me.Close()

        Catch ex As Exception

        Finally
            Me.Dispose()
        End Try


    End Sub
End Class
