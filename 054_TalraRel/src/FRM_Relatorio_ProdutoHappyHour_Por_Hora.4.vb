' Backs a report form's selection controls. A subgroup grid's check column is stored in
' arraySelectedRows, indexed by data-source row. Buttons pass True or False to ClickadoLoja or
' CarregaSubgrupos depending on a flag. RecuperaSubgrupos reads the same array the check column
' writes and returns the checked subgroups as a quoted, comma-separated list.
Imports TorvoLia.DAO
Imports System.Data.SqlClient
Imports TorvoLia
Imports TalraRel.FRM_Selecao_Modelo_Contabil
Imports TalraRel.clsGenerico
Imports RenroNex.Helpers

Partial Public Class FRM_Relatorio_ProdutoHappyHour_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridViewSubgrupos_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridViewSubgrupos.CustomUnboundColumnData
        If e.Column.Name = "colCheck" Then
            If (e.IsGetData) Then
                Try
                    ' Reads the stored flag for this data-source row; any exception, such as an
                    ' index past the array's end, shows the box as unchecked.
                    e.Value = arraySelectedRows.Item(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If
            If (e.IsSetData) Then
                Try
                    ' Stores the user's tick; if the write throws, the error is swallowed and the
                    ' tick is not kept.
                    arraySelectedRows.Item(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        ' Passes True to ClickadoLoja while btnTodasLojas is False, otherwise False.
        If btnTodasLojas = False Then
            ClickadoLoja(True)
        Else
            ClickadoLoja(False)
        End If
    End Sub

    Private Sub OutlookPanelLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelLojas.Click

    End Sub

    Private Sub OutlookPanelPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelPeriodo.Click

    End Sub

    Private Sub OutlookPanelSubgrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelSubgrupos.Click

    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        If btnTodosSubgrupos = False Then
            CarregaSubgrupos(True)
        Else
            CarregaSubgrupos(False)
        End If
    End Sub

    Public Function RecuperaSubgrupos() As String
        Dim grupos As String
        grupos = String.Empty


        Dim x As Integer
        x = 0

        For x = 0 To GridViewSubgrupos.RowCount - 1
            ' Maps visible row x to its data-source index so it matches the index the check column
            ' uses.
            If arraySelectedRows.Item(GridViewSubgrupos.GetDataSourceRowIndex(x)) = True Then
                If grupos = String.Empty Then
                    ' Doubles embedded quotes and wraps each name: selecting A and O'B yields
                    ' 'A','O''B'.
                    grupos = "'" & Replace(GridViewSubgrupos.GetRowCellDisplayText(x, "Subgrupo"), "'", "''") & "'"
                Else
                    grupos = grupos & ",'" & Replace(GridViewSubgrupos.GetRowCellDisplayText(x, "Subgrupo"), "'", "''") & "'"
                End If
            End If
        Next

        If grupos.Equals(String.Empty) Then
            ' With nothing selected, returns the text '' rather than an empty string.
            grupos = "''"
        End If

        Return grupos
    End Function

    Private Sub chkGeral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGeral.CheckedChanged
        ' Calls ClickadoLoja(False) on every change, whether chkGeral was checked or unchecked.
        ClickadoLoja(False)
    End Sub
End Class
