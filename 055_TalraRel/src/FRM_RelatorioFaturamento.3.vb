' Exports the rows of the form's report grid to Excel, HTML or plain-text files when the matching
' menu item is clicked. Each handler first checks that the view has data rows. It then builds the
' file name from "RLT" and three stored form values, so all three formats share one base name and
' differ only by extension.
Imports System.Data.SqlClient
Imports System.Web
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_RelatorioFaturamento
    Inherits DevExpress.XtraEditors.XtraForm


#Region " VariÈvies Globais "


#End Region


#Region "Exporta Grade"


    ''' <summary>
    ''' The name concatenates "RLT", ArmazenaRelatorio, ArmazenaDataExporta and ArmazenaLojaExporta,
    ''' then ".xls". The last argument is a "description|pattern" filter string.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            ' With zero data rows in the view, the user gets a warning instead of an exported
            ' file.
            If GridView2.DataRowCount > 0 Then

                ' The Excel export takes the grid control, while the HTML and text exports take
                ' the view.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & ArmazenaRelatorio & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView2.DataRowCount > 0 Then

                ' Same folder and base name as the Excel export, with the ".html" extension and
                ' matching filter.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & ArmazenaRelatorio & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")

            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView2.DataRowCount > 0 Then

                ' Unlike the other two exports, this call passes two more arguments, an empty
                ' string and True, after the filter.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & ArmazenaRelatorio & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
