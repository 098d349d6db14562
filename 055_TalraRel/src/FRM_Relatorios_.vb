' Routes interaction with the report grid to two shared helpers: click and key-up only refresh the
' help through AtualizaAjuda, while double-click and the select button also run
' SelecionaRelatorio. Errors from the refresh-only handlers are ignored, and selection errors
' appear in a message box.
Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try
            Me.AtualizaAjuda()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            Me.AtualizaAjuda()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Relatorios_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If Me.GridView2.RowCount <> 0 And Me.Passou = False Then
                ' Paint fires on every repaint, so Passou is set first to limit this to the first
                ' paint after the grid has rows.
                Me.Passou = True
                Me.GridControl1.Focus()
                ' Handle 0 is the grid's first row.
                Me.GridView2.FocusedRowHandle = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            Me.AtualizaAjuda()
            Me.SelecionaRelatorio()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click

        Try
            Me.AtualizaAjuda()
            Me.SelecionaRelatorio()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
