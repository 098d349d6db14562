Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraASPNET
Imports DevExpress.XtraPrinting
Imports System.Drawing.SystemIcons
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Partial Public Class FRM_Relatorio_Cupom_ECF_NFD
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        ' Any exception from the export or the message box is caught and its message is shown
        ' to the user.
        Try
            ' DataRowCount counts the view's data rows, so an empty or fully filtered list shows
            ' the message instead of writing a file.
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)

        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)

        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try
            If GridView1.DataRowCount > 0 Then
                ' This uses the same folder and name pattern as the Excel and HTML exports. Only
                ' the extension and the dialog filter differ.
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)

        End Try

    End Sub

    ''' <summary>
    ''' The kinds of document (NF-e, NFC-e, SAT) and the signed tabs rebuild the columns, as the other
    ''' options do (chkDataCaixa_CheckedChanged).
    ''' </summary>
    Private Sub chkNFe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
chkNFe.CheckedChanged, chkNFCe.CheckedChanged, chkSAT.CheckedChanged, chkAssinadas.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double click shows the focused receipt in FRM_Visualiza_Cupons, as the daily analytic record
    ''' (report 87) shows its receipts; without the date column, the receipt of any day.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub

            Dim OBJ_FRM_Visualiza_Cupons As New FRM_Visualiza_Cupons
            OBJ_FRM_Visualiza_Cupons.numCupom = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Cupom"))
            ' the store column is listed only with the multi-store licence; without it, this store
            Dim Loja As String = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja")
            OBJ_FRM_Visualiza_Cupons.numLoja = If(Loja = "", ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Formata_Numerico_Dados(Loja))
            OBJ_FRM_Visualiza_Cupons.dataCaixa = crtData(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))
            OBJ_FRM_Visualiza_Cupons.arzTipo = "CUPONS CAIXA FECHADO"
            OBJ_FRM_Visualiza_Cupons.ShowDialog()
        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
