' Exports the production report grid to a text file when the toolbar export item is clicked, and
' shows a message box when the grid is empty or the export fails.
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Producao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaTxt_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick

        Try

            ' Export runs only when the grid has data rows; an empty list shows a message instead.
            If GridView2.DataRowCount > 0 Then
                ' The file name joins "RLTProducao", the two stored export values and ".txt" with
                ' no separators, under a fixed folder.
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProducao" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", _
                                     "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception
            ' Any export error is shown to the user and not raised further.
            FuncoesDados.MontaMsgBox(ex.Message, 1, Config.paf_nome)

        End Try

    End Sub

End Class
