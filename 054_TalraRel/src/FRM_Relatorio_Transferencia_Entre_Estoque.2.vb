' Exports the rows of GridView2 to a text file when a menu item is clicked; an empty grid or any
' error during export produces a message box instead of a file.
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars

Partial Public Class FRM_Relatorio_Transferencia_Entre_Estoque
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            ' A count of zero skips the export and shows the empty-list message.
            If GridView2.DataRowCount > 0 Then
                ' The file name is "RLTTransferenciaEntreEstoques" followed by ArmazenaDataExporta
                ' and ArmazenaLojaExporta, so those fields must be set before this click.
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            ' Export errors show their message and end the handler.
            FuncoesDados.MontaMsgBox(ex.Message, 1, Config.paf_nome)
            Exit Sub
        End Try
    End Sub

End Class
