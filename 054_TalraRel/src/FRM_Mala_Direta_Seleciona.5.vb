' Handles three user actions on this form: exporting the grid's rows to a text file, opening the
' customer registration screen, and F2/Backspace keys on the football-team name box; both menu
' handlers show any exception through FuncoesDados.MontaMsgBox instead of letting it propagate.
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet

Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            ' Export runs only when the view has data rows; an empty list gets a notice instead.
            If GridView2.DataRowCount > 0 Then
                ' The file name ends with today's short date with its slashes removed, so any
                ' other date separator would stay in the name.
                FuncoesDados.ExportaRelatoriosTXT(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTMalaDiretaDT" & Replace(Now.ToShortDateString(), "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.MontaMsgBox(ex.Message, 1, paf_nome)
        End Try
    End Sub

    Private Sub btnMenuCadastroClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroClientes.ItemClick
        Try
            FuncoesDados.TelaCadastroClientes(True, TemWEB)


        Catch ex As Exception
            FuncoesDados.MontaMsgBox(ex.Message, 1, paf_nome)
        End Try
    End Sub

    Private Sub txtTimeFutebol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeTimeFutebol.KeyDown
        ' F2 opens the TimesFutebol picker targeting this box, while Backspace passes the box to
        ' LimpaeFoco.
        If e.KeyCode = Keys.F2 Then
            FuncoesDados.TelaEscolheItem("TimesFutebol", txtNomeTimeFutebol, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            FuncoesDados.LimpaeFoco(txtNomeTimeFutebol, True)
        End If
    End Sub
End Class
