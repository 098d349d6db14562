Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Venda_Sintetica
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Relatorio_Venda_Sintetica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            PageLoad()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        End Try
    End Sub

    Private Sub FRM_Relatorio_Venda_Sintetica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Relatorio_Venda_Sintetica_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_Relatorio_Venda_Sintetica_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' The Marcar column of the subgroup grid is unbound: its ticks live in arraySelectedRows, one
    ''' entry per row, filled by PopulaSubgrupo.
    ''' </summary>
    Private Sub GridView5_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView5.CustomUnboundColumnData
        If e.Column.FieldName = "Marcar" Then
            If e.IsGetData Then
                Try
                    e.Value = arraySelectedRows(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If
            If e.IsSetData Then
                Try
                    arraySelectedRows(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Dim Marcar As Boolean = (btMarcarTodos.Text = "Marcar Todas")
            For I As Integer = 0 To arraySelectedRows.Count - 1
                arraySelectedRows(I) = Marcar
            Next
            GridView5.RefreshData()
            btMarcarTodos.Text = IIf(Marcar, "Desmarcar Todas", "Marcar Todas")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaSintetica.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaSintetica.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaSintetica.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid with the summary lines (VendaSintetica_CreateReportFooterArea) under it.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            Dim link As New PrintableComponentLink(New PrintingSystem())
            link.Component = GridControl1
            FuncoesDados.TituloRelatorio = "Venda Sintética"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)
            AddHandler link.CreateReportFooterArea, New CreateAreaEventHandler(AddressOf VendaSintetica_CreateReportFooterArea)
            FuncoesDados.Figura = PictureBox1.Image
            link.PageHeaderFooter = Nothing
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
