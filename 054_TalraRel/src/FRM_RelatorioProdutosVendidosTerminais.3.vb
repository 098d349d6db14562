' Builds and maintains a product sales report per terminal, where GridView2 gets one column per
' terminal named "Terminal" plus the terminal text, and GridView1 lists the terminals with a
' "Marcar" tick that decides which of those columns are shown and sized. A summed Total column is
' sized from the grid width divided among the ticked terminals. Two mutually exclusive checkboxes
' switch between quantity and value modes; each switch removes provisional columns, clears the
' grid's data source and rebuilds it through PreparaDataset. The remaining handlers export or
' print the report and tick or untick all stores or terminals at once.
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds the read-only "Total" column right after position Indice, sums it in the footer and in
    ''' group rows, then shares the spare grid width equally among Total and the ticked terminal
    ''' columns.
    ''' </summary>
    Public Sub AdicionaColunasTotal(ByVal Indice As Integer)
        Dim ColCodigo As GridColumn = GridView2.Columns.Add
        ColCodigo.FieldName = "Total"
        ColCodigo.Name = "Total"
        ColCodigo.Caption = "Total"
        ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        ColCodigo.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
        ColCodigo.AppearanceCell.Options.UseTextOptions = True
        ColCodigo.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        ColCodigo.AppearanceCell.Font = New Font("Arial", 8.25)
        ColCodigo.AppearanceCell.Options.UseFont = True
        ColCodigo.AppearanceCell.Options.UseTextOptions = True
        ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        ColCodigo.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
        ColCodigo.AppearanceHeader.TextOptions.WordWrap = WordWrap.NoWrap
        ColCodigo.OptionsColumn.ReadOnly = True
        ColCodigo.DisplayFormat.FormatType = FormatType.Numeric
        ColCodigo.OptionsColumn.AllowIncrementalSearch = False
        ColCodigo.OptionsColumn.AllowSort = DefaultBoolean.True
        ColCodigo.OptionsColumn.AllowMove = True
        ColCodigo.OptionsColumn.AllowEdit = False
        ColCodigo.OptionsColumn.ReadOnly = True
        ColCodigo.OptionsFilter.AllowFilter = False
        ColCodigo.SummaryItem.SummaryType = SummaryItemType.Sum
        ' Quantity mode shows four decimals and value mode shows two, and the column, footer and
        ' group summaries all use the same format.
        If ChkQtde.Checked Then
            ColCodigo.DisplayFormat.FormatString = "{0:n4}"
            ColCodigo.SummaryItem.DisplayFormat = "{0:n4}"
            GridView2.GroupSummary.Add(SummaryItemType.Sum, "Total", ColCodigo, "{0:n4}")
        Else
            ColCodigo.DisplayFormat.FormatString = "{0:n2}"
            ColCodigo.SummaryItem.DisplayFormat = "{0:n2}"
            GridView2.GroupSummary.Add(SummaryItemType.Sum, "Total", ColCodigo, "{0:n2}")
        End If
        ColCodigo.Visible = True
        ColCodigo.VisibleIndex = 1 + Indice
        Indice += 1
        TotalColunas = 0
        ' TotalColunas is a form field, so the count of ticked terminals stays available after
        ' this method. Rows are counted by their display text "Checked", not by a Boolean value.
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                TotalColunas = TotalColunas + 1
            End If
        Next
        ' 60 pixels are reserved, plus the fixed widths of the code (100) and name (200) columns.
        ' For example, a grid 1160 wide leaves 800, and with 3 ticked terminals Comprimento is 800
        ' / (3 + 1) = 200. A width of zero or less falls back to 600.
        Dim TotalLargura As Object = CInt(GridControl1.Width) - 60 - 100 - 200
        If TotalLargura <= 0 Then
            TotalLargura = 600
        End If
        Comprimento = TotalLargura / (TotalColunas + 1)
        ColCodigo.Width = Comprimento
        GridView2.Columns("Código Produto").Width = 100
        GridView2.Columns("Nome Produto").Width = 200
        ' A GridView2 column named "Terminal" plus the terminal text must already exist for each
        ' ticked row, since its width is set directly through that name.
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, "Terminal")).Width = Comprimento
            End If
        Next
        ' Turning automatic width off and then on again makes the grid re-fit its columns to the
        ' view, scaling them in proportion to the widths just assigned.
        GridView2.OptionsView.ColumnAutoWidth = False
        GridView2.OptionsView.ColumnAutoWidth = True
    End Sub

    ''' <summary>
    ''' Makes the visibility of each terminal column in GridView2 follow that terminal's "Marcar"
    ''' tick in GridView1.
    ''' </summary>
    Public Sub AtualizaColunas()
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, "Terminal")).Visible = True
            Else
                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, "Terminal")).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups. ExpandirLojas
    ''' remembers which state was applied last, and any error is ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps chkValor as the opposite of ChkQtde. Changing chkValor fires its own handler, which
    ''' also clears and rebuilds the data. That handler then sets ChkQtde to the value it already
    ''' has, so the chain stops there and PreparaDataset runs twice for one click.
    ''' </summary>
    Private Sub ChkQtde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkQtde.CheckedChanged
        RemoveColunasProvisorias()
        GridControl1.DataSource = Nothing
        If ChkQtde.Checked Then
            chkValor.Checked = False
        Else
            chkValor.Checked = True
        End If
        PreparaDataset()
    End Sub

    ''' <summary>
    ''' Mirrors ChkQtde_CheckedChanged for the value checkbox, so exactly one mode stays ticked
    ''' after either handler finishes.
    ''' </summary>
    Private Sub chkValor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkValor.CheckedChanged
        RemoveColunasProvisorias()
        GridControl1.DataSource = Nothing
        If chkValor.Checked Then
            ChkQtde.Checked = False
        Else
            ChkQtde.Checked = True
        End If
        PreparaDataset()
    End Sub
    ''' <summary>
    ''' Excel export works on GridControl1 and offers a fixed default folder, file name and filter.
    ''' An empty GridView2 only shows a notice.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ' On failure the cursor is restored and the error message is shown.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' The empty-data check runs before the Try block here, and the export goes through GridView2
    ''' rather than the grid control.
    ''' </summary>
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Return
        End If
        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' HTML export follows the same pattern as the text export, with its own default file name and
    ''' filter.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Return
        End If
        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        ImprimeProdutos()
    End Sub
    ''' <summary>
    ''' Ticks or unticks every store row in GridView5 to match this checkbox, and any error is
    ''' swallowed.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the same Boolean into "Marcar" for every data row of GridView5, and stops silently on
    ''' the first error.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as ClickadoLoja but for the terminal rows of GridView1, whose "Marcar" ticks drive the
    ''' terminal columns shown in GridView2.
    ''' </summary>
    Private Sub ClicadoTerminais(ByVal Value As Boolean)
        Try
            For i As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or unticks all terminals at once to follow this checkbox.
    ''' </summary>
    Private Sub ChkXTerminais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkXTerminais.CheckedChanged
        Try
            If ChkXTerminais.Checked Then
                ClicadoTerminais(True)
            Else
                ClicadoTerminais(False)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
