''' <summary>
''' On load, the form hides itself, sets one picture box to 88 by 56, then disposes and closes
''' itself, ignoring any exceptions.
''' </summary>
Public Class Frm_Balcao_Touch_Evita_Erro

    Private Sub Frm_Balcao_Touch_Evita_Erro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Visible = False

            Me.PbMudaOperador_FechaConta.Size = New System.Drawing.Size(88, 56)

        Catch ex As Exception

        End Try


        Try
            Me.Dispose()

        Catch ex As Exception

        Finally
            ' Close still runs even when Dispose throws.
            Me.Close()

        End Try



    End Sub
End Class
