' Builds and sizes the report's Total column and the per-terminal columns on GridView2, driven by
' which rows of the terminal list (GridView1) have "Marcar" checked. It also keeps the quantity
' and value check boxes mutually exclusive and rebuilds the dataset when either changes. GridView2
' rows can be exported to Excel, text or HTML. Other handlers check or uncheck every row in the
' store list (GridView5) or the terminal list, and right-clicking GridView5 expands or collapses
' its groups. The shared fields Comprimento, TotalColunas and ExpandirLojas carry state between
' these calls.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports FuncoesDados.FuncoesDadosClass
Imports FuncoesDados.FuncoesLjgClass
Imports FuncoesDados.UsarCLS
Imports SegurancaSelleRio.ConexaoClass
Imports DevExpress.XtraEditors

Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Controles "

#End Region
    ''' <summary>
    ''' Adds a read-only, summed "Total" column placed after Indice, then recomputes column widths
    ''' from the number of checked terminals. The Total column takes the Comprimento value left by
    ''' an earlier call, because Comprimento is recomputed only further down.
    ''' </summary>
    Public Sub AdicionaColunasTotal(ByVal Indice As Integer)

        '************************************************************************************************************************
        'ADICIONANDO AS COLUNAS DE TOTAL
        Dim GridColumn5 As GridColumn = GridView2.Columns.Add()
        GridColumn5.FieldName = "Total"
        GridColumn5.Name = "Total"
        GridColumn5.Caption = "Total"
        GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GridColumn5.AppearanceCell.Options.UseTextOptions = True
        GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GridColumn5.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25)
        GridColumn5.AppearanceCell.Options.UseFont = True
        GridColumn5.AppearanceCell.Options.UseTextOptions = True
        GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        GridColumn5.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        GridColumn5.OptionsColumn.ReadOnly = True
        GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

        GridColumn5.OptionsColumn.AllowIncrementalSearch = False
        GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        GridColumn5.OptionsColumn.AllowMove = True
        GridColumn5.OptionsColumn.AllowEdit = False
        GridColumn5.OptionsColumn.ReadOnly = True
        GridColumn5.OptionsFilter.AllowFilter = False
        GridColumn5.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        ' Quantity mode shows four decimals and value mode shows two, in the cells, the footer
        ' summary and the group summary alike.
        If ChkQtde.Checked = True Then
            GridColumn5.DisplayFormat.FormatString = "{0:n4}"
            GridColumn5.SummaryItem.DisplayFormat = "{0:n4}"
            GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridColumn5, "{0:n4}")
        Else
            GridColumn5.DisplayFormat.FormatString = "{0:n2}"
            GridColumn5.SummaryItem.DisplayFormat = "{0:n2}"
            GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridColumn5, "{0:n2}")
        End If
        GridColumn5.Visible = True
        GridColumn5.Width = Comprimento
        GridColumn5.VisibleIndex = 1 + Indice
        Indice = Indice + 1

        ' Counts checked terminals by comparing each row's displayed "Marcar" text with "Checked",
        ' not by reading the underlying value.
        TotalColunas = 0
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, GridView1.Columns("Marcar")) = "Checked" Then
                TotalColunas = TotalColunas + 1
            End If
        Next

        ' Reserves 360 pixels for the code (100), the name (200) and a 60-pixel margin, then
        ' splits the rest evenly among the checked terminals plus one share for Total. For
        ' example, a width of 960 with 3 checked terminals gives 600 / (3 + 1) = 150 per column.
        ' The fallback to 600 applies only when the width is exactly 360.
        Dim Total = GridControl1.Width - 60 - 100 - 200
        If Total = 0 Then Total = 600
        Comprimento = Total / (TotalColunas + 1)
        GridView2.Columns("Código Produto").Width = 100
        GridView2.Columns("Nome Produto").Width = 200

        ' Each checked terminal needs a GridView2 column named "Terminal" followed by that row's
        ' displayed terminal value.
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, GridView1.Columns("Marcar")) = "Checked" Then
                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, GridView1.Columns("Terminal"))).Width = Comprimento
            End If
        Next

        ' Switching auto width off and back on makes the view lay out its columns again using the
        ' widths just assigned.
        GridView2.OptionsView.ColumnAutoWidth = False
        GridView2.OptionsView.ColumnAutoWidth = True

    End Sub
    ''' <summary>
    ''' Shows the GridView2 column of each checked terminal and hides the columns of unchecked ones,
    ''' using the same "Terminal"-plus-value naming as AdicionaColunasTotal.
    ''' </summary>
    Public Sub AtualizaColunas()
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(i, GridView1.Columns("Marcar")) = "Checked" Then
                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, GridView1.Columns("Terminal"))).Visible = True
            Else
                GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(i, GridView1.Columns("Terminal"))).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only a right click acts. ExpandirLojas remembers whether the groups were last expanded, so
    ''' each right click flips between expanding all groups and collapsing all of them. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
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
    ''' Setting chkValor here fires its handler, which runs RemoveColunasProvisorias and
    ''' PreparaDataset too, so one user click rebuilds the dataset twice. The nested set of ChkQtde
    ''' to a value it already has raises no further event, which ends the chain.
    ''' </summary>
    Private Sub ChkQtde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkQtde.CheckedChanged
        RemoveColunasProvisorias()
        ' The grid is detached from its data before the dataset is prepared again.
        GridControl1.DataSource = Nothing
        If ChkQtde.Checked = True Then
            chkValor.Checked = False
        Else
            chkValor.Checked = True
        End If
        PreparaDataset()
    End Sub

    ''' <summary>
    ''' Mirror of the ChkQtde handler, so exactly one of the two boxes ends up checked.
    ''' </summary>
    Private Sub chkValor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkValor.CheckedChanged
        RemoveColunasProvisorias()
        GridControl1.DataSource = Nothing
        If chkValor.Checked = True Then
            ChkQtde.Checked = False
        Else
            ChkQtde.Checked = True
        End If
        PreparaDataset()
    End Sub
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' Emptiness is judged by GridView2's data rows. The Excel export receives the
            ' GridControl1 control, while the text and HTML exports receive the GridView2 view.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutosTerminais.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ' On failure the cursor is reset to the default and the error is otherwise ignored.
            Me.Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutosTerminais.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutosTerminais.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        ImprimeProdutos()
    End Sub
    ''' <summary>
    ''' Toggles the "Marcar" flag of every store row to match this box.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes Value into "Marcar" for every data row of GridView5. Any error stops the loop
    ''' silently, so rows after the failure keep their old value.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, GridView5.Columns("Marcar"), Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same bulk write for the terminal list. Its "Marcar" flags are what AdicionaColunasTotal and
    ''' AtualizaColunas read to pick terminal columns.
    ''' </summary>
    Private Sub ClicadoTerminais(ByVal Value As Boolean)
        Try
            For i As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, GridView1.Columns("Marcar"), Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ChkXTerminais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkXTerminais.CheckedChanged
        Try
            If ChkXTerminais.Checked = True Then
                ClicadoTerminais(True)
            Else
                ClicadoTerminais(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
