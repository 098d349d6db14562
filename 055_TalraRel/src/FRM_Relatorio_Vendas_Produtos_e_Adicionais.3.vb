' Shows a list of distinct, non-empty stock subgroups in a grid only while subgroup selection is
' switched on. Each row carries a Marcado flag that starts unticked. The tick-all box stays
' read-only unless rows have loaded, and ticking or clearing it writes that state into every row's
' Marcado cell.
Partial Public Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False if the grid load fails or an exception occurs before Exec is set. An empty
    ''' result still returns True.
    ''' </summary>
    Private Function SubgrupoCarrega() As Boolean
        Dim Exec As Boolean = False

        Try
            If chkSubgrupoSelect.Checked = False Then
                gcSubgrupo.DataSource = Nothing
                chkSubgrupoTodo.Checked = False
                chkSubgrupoTodo.Properties.ReadOnly = True
                Exec = True
            Else

                ' Composite products count only once processed. CAST(0 as Bit) makes every row
                ' start unmarked.
                If FuncoesDados.GridLoadModulo(FuncoesDados.UsarCLS.ConexaoDados, gcSubgrupo, "SELECT DISTINCT [Subgrupo], CAST (0 as Bit) as [Marcado] FROM [Estoque] WHERE (([Produto Composto] = 0) OR ([Produto Composto] = 1 AND [Processado] = 1)) AND [Subgrupo] <> ''", FuncoesDados.UsarCLS.TemWEB) = False Then : Exit Function : End If

                chkSubgrupoTodo.Properties.ReadOnly = False

                Exec = True

                ' When no subgroups are found, the form falls back to the unselected state.
                If GridViewSubgrupos.RowCount = 0 Then
                    MsgBox("Nenhum subgrupo encontrado !", 64, FuncoesDados.UsarCLS.paf_nome)
                    chkSubgrupoSelect.Checked = False
                    chkSubgrupoTodo.Checked = False
                    chkSubgrupoTodo.Properties.ReadOnly = True
                    Exec = True
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Exec
    End Function

    Private Sub chkSubgrupoTodo_CheckedChanged(sender As Object, e As EventArgs) Handles chkSubgrupoTodo.CheckedChanged

        Try

            If chkSubgrupoTodo.Checked = True Then
                CliqueSubgrupo(True)
            Else
                CliqueSubgrupo(False)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub CliqueSubgrupo(ByVal Value As Boolean)
        Try
            Dim x As Integer = 0
            ' The handles 0 to DataRowCount-1 cover only data rows, so an empty or unbound grid
            ' skips the loop.
            For x = 0 To GridViewSubgrupos.DataRowCount - 1
                GridViewSubgrupos.SetRowCellValue(x, "Marcado", Value)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
