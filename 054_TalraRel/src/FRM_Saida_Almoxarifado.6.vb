' Exports the rows of the outgoing-stock grid to Excel, HTML or text files, and lets two check
' boxes show or hide the waste-reason and operator columns. Each export handler first checks
' GridView2 for data rows, warns and stops when there are none, and otherwise hands the grid to a
' FuncoesDados routine with a fixed default folder, file name and save-dialog filter. Any
' exception raised during an export is caught and its message shown, so a failed export never
' escapes the handler.
Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos Menu Exportar Lista"


    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try

            ' DataRowCount counts the view's data rows, so an empty list never reaches the export
            ' routine.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ' The Excel export receives the grid control, while the HTML and text exports receive
            ' the view itself.
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "SaidaAlmoxarifado.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "SaidaAlmoxarifado.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "SaidaAlmoxarifado.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub chkMostrarMotivoDesperdicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostrarMotivoDesperdicio.CheckedChanged
        ' The column's visibility follows the check box on every change, so unchecking hides the
        ' column again.
        ColMotivoDesperdicio.Visible = chkMostrarMotivoDesperdicio.Checked
    End Sub

    Private Sub chkMostrarOperadorDisperdicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostrarOperadorDisperdicio.CheckedChanged
        ColOperador.Visible = chkMostrarOperadorDisperdicio.Checked
    End Sub
End Class
