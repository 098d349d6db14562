' Exports the rows of GridView2 to an Excel, HTML or text file through FuncoesDados, with one menu
' handler per format. Each handler targets the same Relatorios folder. Each names its file
' "RLTFluxoPessoa" followed by whatever ArmazenaDataExporta and ArmazenaLojaExporta hold at the
' moment of the click, so those fields need their values before any export. An empty view gives a
' message instead of an export, and any exception is shown in a message box instead of escaping
' the click handler.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.Data.Filtering


Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            ' DataRowCount counts the rows the view holds after filtering, so a grid whose rows
            ' are all filtered out is also reported as empty.
            If GridView2.DataRowCount > 0 Then
                ' Excel export takes the grid control, while HTML and text export take the view.
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.ComCLS.MontaMsgBox("Lista sem dados !", CStr(1), Config.paf_nome)
            End If

        Catch ex As Exception
            ' The exception text is shown with the same style argument and title as the empty-list
            ' notice.
            FuncoesDados.ComCLS.MontaMsgBox(ex.Message, CStr(1), Config.paf_nome)
        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            If GridView2.DataRowCount > 0 Then

                ' The last argument uses the "description|pattern" filter syntax of Windows file
                ' dialogs, here limited to .html files.
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")

            Else
                FuncoesDados.ComCLS.MontaMsgBox("Lista sem dados !", CStr(1), Config.paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.MontaMsgBox(ex.Message, CStr(1), Config.paf_nome)
        End Try

    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then

                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                FuncoesDados.ComCLS.MontaMsgBox("Lista sem dados !", CStr(1), Config.paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.MontaMsgBox(ex.Message, CStr(1), Config.paf_nome)
        End Try
    End Sub

End Class
