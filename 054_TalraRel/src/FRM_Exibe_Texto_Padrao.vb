' A DevExpress form that registers a custom skin assembly when it loads and closes itself when the
' user presses any key other than an arrow key or clicks the finish bar button.
Imports ClassesMisterChefNet
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins

Public Class FRM_Exibe_Texto_Padrao

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any failure to register the skin is swallowed, so the form still opens with the
            ' default look.
            SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True unless the try body throws, in which case the error is shown, logged and False
    ''' is returned.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Dim flgRetorno As Boolean = False

        Try

            flgRetorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return flgRetorno

    End Function

    Private Sub LimpaCampos()

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Every key except the four arrow keys closes the form, so Enter or Escape closes it
            ' while Up and Down do not.
            If e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Right And _
                e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Up Then

                ' Leaving Handled False keeps the key event unmarked before closing.
                e.Handled = False

                Me.Close()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
