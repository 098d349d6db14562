' Handles the toolbar and checkbox events for the report grid: exports, print preview, and two
' select-all toggles. Each export and the print path first check that GridView2 has rows and stop
' with an information message if it is empty. The exports delegate to FuncoesDados helpers, giving
' a default folder, file name and filter string. Printing must store its title, date range and
' image on FuncoesDados before the document is built, because the page-header handler runs during
' that build. The checkboxes write their state into the Marcar column of GridView5 or GridView1.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports RenroNex
Imports ClassesDraveDex
Partial Public Class FRM_RelatorioVendaAliquotaEfetiva
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' This check sits inside the Try, unlike the other exports, but either way an empty
            ' view returns before the helper is called.
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ' The Excel export receives GridControl1 itself, while the TXT and HTML exports
            ' receive GridView2. The last argument uses the "description|pattern" filter format.
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaAliquotaEfetiva.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            ' Any failure during export restores the default cursor and shows the error
            ' message to the user.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        ' The check runs outside the Try, so only the helper call is guarded by the catch below.
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try

            ' The trailing empty string and True are passed unchanged to the helper, which decides
            ' their meaning.
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaAliquotaEfetiva.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioVendaAliquotaEfetiva.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        ImprimeProdutos()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            ' Checking or unchecking mirrors the box's new state onto every loaded row of
            ' GridView5. Any exception is ignored.
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            ' With zero rows the upper bound is -1, so the loop body never runs.
            For linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(linha, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClicadoTerminais(ByVal Value As Boolean)
        Try
            For linha = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(linha, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkXTerminais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkXTerminais.CheckedChanged
        Try
            ' This does the same for GridView1, the second selection grid.
            If ChkXTerminais.Checked = True Then
                ClicadoTerminais(True)
            Else
                ClicadoTerminais(False)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ImprimeProdutos()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        ' The wait cursor is set before the Try, and reset only after it. Because the catch
        ' swallows errors, the reset runs on both success and failure.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            Dim printingSystem As New DevExpress.XtraPrinting.PrintingSystem()
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem)
            link.Component = GridControl1
            ' CreateDocument raises CreateMarginalHeaderArea, which calls
            ' FuncoesDados.Link_CreateInnerPageHeaderArea. These shared values, and Figura below,
            ' are assigned before that call.
            FuncoesDados.TituloRelatorio = "Venda por alíquota efetiva"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)
            FuncoesDados.Figura = PictureBox1.Image
            ' Clearing the built-in header and footer leaves the handler's marginal header as the
            ' only page header.
            link.PageHeaderFooter = Nothing
            ' These are System.Drawing.Printing margins, measured in hundredths of an inch, so 5
            ' means 0.05 inch on each side.
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5
            link.CreateDocument()
            ' The preview dialog is modal, so the default cursor is restored only after it closes.
            link.ShowPreviewDialog()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
