' Loads the distinct product groups and subgroups from the stock table into two checkbox grids
' when the user chooses to filter by them, and lets a mark-all box set or clear every row's
' Marcado flag. Both sections follow the same path. A select checkbox drives the loader, which
' either clears the grid and locks the mark-all box, or runs the query and unlocks that box. If
' the query returns no rows, the loader backs the selection out again. Every row arrives with
' Marcado set to 0, so all rows start unmarked.
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Grupos"

    ''' <summary>
    ''' Returns False only when the grid load reports failure. On an exception it shows the message
    ''' and ends without a Return, so it yields the Boolean default, False.
    ''' </summary>
    Private Function GrupoCarrega() As Boolean

        Try

            If Not chkGrupoSelect.Checked Then

                gcGrupo.DataSource = Nothing
                chkGrupoTodo.Checked = False
                ' Locking the mark-all box after unchecking it keeps it from acting on a grid with
                ' no data source.
                chkGrupoTodo.Properties.ReadOnly = True

                Return True

            Else

                ' DISTINCT gives one row per group. Composite products count only once processed,
                ' and blank group names are left out.
                If Not FuncoesDados.GridLoadModulo(Config.ConexaoDados, gcGrupo, "SELECT DISTINCT [Grupo], CAST (0 as Bit) as [Marcado] FROM [Estoque] (nolock) WHERE (([Produto Composto] = 0) OR ([Produto Composto] = 1 AND [Processado] = 1)) AND [Grupo] <> ''", Config.TemWEB) Then

                    Return False

                Else

                    chkGrupoTodo.Properties.ReadOnly = False

                    GrupoCarrega = True

                    If (GridViewGrupos.RowCount = 0) Then

                        MsgBox("Nenhum grupo encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                        ' There is nothing to choose from, so the selection is undone. The result
                        ' stays True because the load itself worked.
                        chkGrupoSelect.Checked = False
                        chkGrupoTodo.Checked = False
                        chkGrupoTodo.Properties.ReadOnly = True

                        Return True

                    End If

                    Return True

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    Private Sub chkGrupoTodo_CheckedChanged(sender As Object, e As EventArgs) Handles chkGrupoTodo.CheckedChanged

        Try

            If chkGrupoTodo.Checked Then

                CliqueGrupo(True)

            Else

                CliqueGrupo(False)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CliqueGrupo(Value As Boolean)

        Try

            ' DataRowCount counts data rows, so indices 0 to count minus 1 reach each loaded row.
            ' On an empty grid the loop does not run.
            For i = 0 To (GridViewGrupos.DataRowCount - 1)

                GridViewGrupos.SetRowCellValue(i, "Marcado", Value)

            Next

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region "Subgrupos"

    ''' <summary>
    ''' This runs on every toggle, so both checking and unchecking go through the loader.
    ''' </summary>
    Private Sub chkSubgrupoSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSubgrupoSelect.CheckedChanged

        Try

            SubgrupoCarrega()

        Catch ex As Exception

        End Try

    End Sub

    Private Function SubgrupoCarrega() As Boolean

        Try

            If Not chkSubgrupoSelect.Checked Then

                gcSubgrupo.DataSource = Nothing
                chkSubgrupoTodo.Checked = False
                chkSubgrupoTodo.Properties.ReadOnly = True

                Return True

            Else

                If Not FuncoesDados.GridLoadModulo(Config.ConexaoDados, gcSubgrupo, "SELECT DISTINCT [Subgrupo], CAST (0 as Bit) as [Marcado] FROM [Estoque] (nolock) WHERE (([Produto Composto] = 0) OR ([Produto Composto] = 1 AND [Processado] = 1)) AND [Subgrupo] <> ''", Config.TemWEB) Then

                    Return False

                Else

                    chkSubgrupoTodo.Properties.ReadOnly = False

                    SubgrupoCarrega = True

                    If (GridViewSubgrupos.RowCount = 0) Then

                        MsgBox("Nenhum subgrupo encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                        ' Setting Checked to False raises this box's change event, which runs the
                        ' loader again and clears the grid.
                        chkSubgrupoSelect.Checked = False
                        chkSubgrupoTodo.Checked = False
                        chkSubgrupoTodo.Properties.ReadOnly = True

                        Return True

                    End If

                    Return True

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Both states pass the new value straight on, so unchecking clears every mark, including marks
    ''' set by hand.
    ''' </summary>
    Private Sub chkSubgrupoTodo_CheckedChanged(sender As Object, e As EventArgs) Handles chkSubgrupoTodo.CheckedChanged

        Try

            If chkSubgrupoTodo.Checked Then

                CliqueSubgrupo(True)

            Else

                CliqueSubgrupo(False)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CliqueSubgrupo(Value As Boolean)

        Try

            For i = 0 To (GridViewSubgrupos.DataRowCount - 1)

                GridViewSubgrupos.SetRowCellValue(i, "Marcado", Value)

            Next

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

End Class
