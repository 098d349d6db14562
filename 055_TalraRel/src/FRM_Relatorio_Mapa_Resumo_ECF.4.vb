' Drives a report screen with a date range, a store list shown only under the multi-store license,
' a filter button that hands off to CarregaRelatorio, and output as a landscape print preview or
' as Excel, HTML and TXT exports. On load, FrmLoad resets the dates and fills the store grid. If
' that setup fails, the form closes itself. Every output path refuses to run when GridView1 has no
' data rows. Shared state includes the flags FrmLoading and ExpandeLoja and the print values
' TituloRelatorio and Figura, and most handlers swallow exceptions silently.
Imports System.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraExport
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Partial Public Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The outcome depends only on FrmLoad's return value: True runs FrmEvento, and False closes
    ''' the form before the user can work with it, for example when loading the store list throws.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = True Then
                FrmEvento()
            Else
                Me.Close()
            End If
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes without an exception; any failure is shown
    ''' in a message box and leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            FrmErase()
            Cursor = Cursors.WaitCursor
            txtDataInicio.Enabled = True
            txtDataFim.Enabled = True
            ' Without the multi-store license the store panel is hidden and the select-all box is
            ' disabled; otherwise the store grid gcLoja is filled and GridView5 is prepared by
            ' ToNaLoja.
            If Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = False
            Else
                OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                CarregaLojasRelatorios(gcLoja)
                ToNaLoja(GridView5)
            End If
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on success and on failure, so FrmLoading is always cleared and the wait cursor
            ' restored; FrmColuna does nothing while FrmLoading is still True.
            FrmLoading = False
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FrmErase()
        Try
            ' Start and end receive the same value derived from the current clock, so the initial
            ' range begins and ends together; a conversion error is swallowed and leaves the
            ' editors as they were.
            txtDataInicio.DateTime = CDate(CDate2(Now))
            txtDataFim.DateTime = CDate(CDate2(Now))
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form through FrmClose, and Exit Sub skips the rest of the handler
            ' once closing has begun.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            ImprimeRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a print preview from GridControl2 and returns True only after the modal preview has
    ''' been shown and closed; an empty GridView1 or any exception leaves False.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean
        ImprimeRelatorio = False
        Try
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' The store part is added to TituloRelatorio only under the multi-store license, with
            ' its LJ marker replaced: an ExportaLoja of "LJ3" would give NomeRelatorio followed by
            ' " Loja:3".
            If Licenca_Multilojas = False Then
                TituloRelatorio = NomeRelatorio
            Else
                TituloRelatorio = NomeRelatorio & Replace(ExportaLoja, "LJ", " Loja:")
            End If
            Cursor = Cursors.WaitCursor
            Dim printSystem As New DevExpress.XtraPrinting.PrintingSystem()
            Dim compositeLink As New DevExpress.XtraPrinting.PrintableComponentLink(printSystem)
            compositeLink.Component = GridControl2
            ' The page header is produced by Link_CreatePageHeaderArea when CreateDocument runs,
            ' while the footer built below numbers the pages through the [Page #] and [Pages #]
            ' fields.
            AddHandler compositeLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim pfa As New DevExpress.XtraPrinting.PageFooterArea
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = BrickAlignment.Near
            Dim pageHeaderFooter1 As New DevExpress.XtraPrinting.PageHeaderFooter( _
                 Nothing, pfa)

            ' Figura is assigned before CreateDocument, so it already holds this form's picture
            ' while the pages and their header area are generated.
            Figura = Me.PictureBox1.Image
            compositeLink.PageHeaderFooter = pageHeaderFooter1
            ' Margins are in hundredths of an inch; the larger top margin leaves room for the
            ' header area above the grid, and landscape orientation gives the wide column set more
            ' width.
            compositeLink.Margins.Left = 27
            compositeLink.Margins.Right = 27
            compositeLink.Margins.Bottom = 70
            compositeLink.Margins.Top = 110
            compositeLink.Landscape = True
            compositeLink.CreateDocument()
            compositeLink.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the link and printing system are disposed only after
            ' the user closes the preview.
            compositeLink.Dispose()
            printSystem.Dispose()
            ImprimeRelatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' LimpaeFoco runs on the first paint only; the handler then unhooks itself.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Right-click toggles every store group between collapsed and expanded. ExpandeLoja records
    ''' the last state this handler applied, so a click collapses only when the flag is already True
    ''' and otherwise expands.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLoja = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the TRIB and ICMS columns as pairs numbered 01 to 16 and gives them consecutive
    ''' VisibleIndex values from 0 to 31, each TRIB column directly before its ICMS partner; for
    ''' example, ColunaTRIB02 lands at 2 and ColunaICMS02 at 3.
    ''' </summary>
    Private Sub FrmColuna()
        Try
            ' Skipped entirely while FrmLoading is True, yet the Finally block below still hides
            ' PbAguarde and resets the cursor in every case.
            If FrmLoading = False Then
                Dim NumeroColuna As Integer
                NumeroColuna = 0
                ColunaTRIB01.Visible = True
                ColunaTRIB01.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS01.Visible = True
                ColunaICMS01.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB02.Visible = True
                ColunaTRIB02.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS02.Visible = True
                ColunaICMS02.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB03.Visible = True
                ColunaTRIB03.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS03.Visible = True
                ColunaICMS03.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB04.Visible = True
                ColunaTRIB04.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS04.Visible = True
                ColunaICMS04.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB05.Visible = True
                ColunaTRIB05.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS05.Visible = True
                ColunaICMS05.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB06.Visible = True
                ColunaTRIB06.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS06.Visible = True
                ColunaICMS06.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB07.Visible = True
                ColunaTRIB07.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS07.Visible = True
                ColunaICMS07.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB08.Visible = True
                ColunaTRIB08.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS08.Visible = True
                ColunaICMS08.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB09.Visible = True
                ColunaTRIB09.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS09.Visible = True
                ColunaICMS09.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB10.Visible = True
                ColunaTRIB10.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS10.Visible = True
                ColunaICMS10.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB11.Visible = True
                ColunaTRIB11.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS11.Visible = True
                ColunaICMS11.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB12.Visible = True
                ColunaTRIB12.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS12.Visible = True
                ColunaICMS12.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB13.Visible = True
                ColunaTRIB13.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS13.Visible = True
                ColunaICMS13.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB14.Visible = True
                ColunaTRIB14.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS14.Visible = True
                ColunaICMS14.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB15.Visible = True
                ColunaTRIB15.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS15.Visible = True
                ColunaICMS15.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaTRIB16.Visible = True
                ColunaTRIB16.VisibleIndex = NumeroColuna
                NumeroColuna += 1
                ColunaICMS16.Visible = True
                ColunaICMS16.VisibleIndex = NumeroColuna
                NumeroColuna += 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' The empty check uses GridView1's data row count, the same check used before printing
            ' and before the other exports.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' Excel export takes GridControl2, while the HTML and TXT exports take GridView1. All
            ' three default to the same folder and a file name built from RLT_MRC_, ExportaData
            ' and ExportaLoja, differing only in extension and file filter.
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            ' Checking or clearing the box writes that same value into the Marcar cell of every
            ' store row through ClickadoLoja.
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False) 'nao marcadao
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            Dim C1 As Integer
            ' Data row handles run from 0 to DataRowCount - 1, so each data row the view currently
            ' holds is set, and rows removed by a filter are left untouched; with no rows the loop
            ' body never runs.
            For C1 = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(C1, "Marcar", Value)
            Next C1
        Catch ex As Exception

        End Try
    End Sub
End Class
