' Handles the option and toolbar events of the discounts report form, passing column layout,
' closing, printing and exporting to helper routines that receive the form's grid control or its
' view. Each export first checks that the view holds data rows. If it holds none, it shows a
' warning titled with the configured application name and stops. Otherwise it writes to a fixed
' report folder under a fixed file name and filter. Exceptions from closing or column changes are
' discarded silently, while print and export errors are shown as message boxes.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports TalraRel.FuncoesDados
Imports System
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraGrid.Export
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All six option checkboxes share this handler, so toggling any of them re-runs FrmColuna on
    ''' the same grid and view; an exception is dropped, leaving the toggle in place with no
    ''' message.
    ''' </summary>
    Private Sub chkValidador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkValidador.CheckedChanged, ChkOperador.CheckedChanged, ChkCupom.CheckedChanged, ChkCortesias.CheckedChanged, ChkPeriodo.CheckedChanged, ChkCaixa.CheckedChanged
        Try
            FrmColuna(GridControl1, GridView2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Print errors are shown to the user with the exception text, like the export buttons.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            FrmImprime()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            ' An empty view ends here with a warning, before anything is exported.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' The Excel export receives the grid control, while the HTML and text exports below
            ' receive the view.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatorioDescontos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioDescontos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            ' Unlike the other exports, this passes two extra arguments, an empty string and True,
            ' whose meaning is defined by ExportaRelatoriosTXT.
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioDescontos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
