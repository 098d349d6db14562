Imports PopupControlExForm
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views

Partial Public Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridViewSubgrupos_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridViewSubgrupos.CustomUnboundColumnData
        'Verifica se o nome da coluna é uma das colunas em que queremos somente exibir um valor
        If e.Column.Name = "colCheck" Then
            ''Verifica se o cell está carregando o dado
            If e.IsGetData Then
                ' A row with no entry in arraySelectedRows shows as unticked instead of raising an
                ' error.
                Try
                    ''Pega o valor de nossa datasource acima e seta na cell
                    e.Value = arraySelectedRows(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If

            If e.IsSetData Then
                ' A tick on a row with no entry in arraySelectedRows is dropped silently.
                Try
                    'Atualizando a nossa datasouce
                    arraySelectedRows(e.ListSourceRowIndex) = e.Value


                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click

        If Not btnTodasLojas Then
            ClickadoLoja(True)
        Else
            ClickadoLoja(False)
        End If


    End Sub


    Private Sub OutlookPanelLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelLojas.Click



    End Sub

    Private Sub OutlookPanelPeriodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutlookPanelPeriodo.Click

    End Sub

    Private Sub OutlookPanelSubgrupos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutlookPanelSubgrupos.Click

    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click

        ' btnTodosSubgrupos decides whether the button selects or clears all subgroups.
        If Not btnTodosSubgrupos Then
            CarregaSubgrupos(True)
        Else
            CarregaSubgrupos(False)
        End If


    End Sub

    Function RecuperaSubgrupos() As String
        Dim rotinas As String = String.Empty
        Dim i As Integer

        i = 0

        For i = 0 To GridViewSubgrupos.RowCount - 1

            ' arraySelectedRows is indexed by list source row, so the visible row handle is
            ' mapped to its data source row first.
            If arraySelectedRows(GridViewSubgrupos.GetDataSourceRowIndex(i)) = True Then
                If rotinas = String.Empty Then
                    ' Single quotes are doubled so a name stays inside its quoted item, e.g.
                    ' O'Neil becomes 'O''Neil'.
                    rotinas = "'" & Replace(GridViewSubgrupos.GetRowCellDisplayText(i, "Subgrupo"), "'", "''") & "'"
                Else
                    rotinas = rotinas & ",'" & Replace(GridViewSubgrupos.GetRowCellDisplayText(i, "Subgrupo"), "'", "''") & "'"
                End If
            End If

        Next

        ' With nothing ticked the result is '' rather than empty, so the query's list always has
        ' one item.
        If rotinas.Equals(String.Empty) Then
            rotinas = "''"
        End If

        Return rotinas

    End Function

    Private Sub chkGeral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGeral.CheckedChanged
        ClickadoLoja(False)
    End Sub

End Class
