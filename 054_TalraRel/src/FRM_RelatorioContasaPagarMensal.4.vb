' Builds the monthly accounts-payable grid (GridControl2/GridView2) and the store selection grid
' (GridView5), and turns the grid's contents into a printed preview or an exported file.
' AjustaGrid hides month columns whose footer totals are not positive and packs the remaining ones
' into consecutive positions, so it only gives correct results after the footer summaries have
' been computed. The Pagas, Abertas and Excluidas check boxes are mutually exclusive, and every
' change to them or to Analitico clears the grid and switches the field behind the
' plan-of-accounts column. Printing and the three exports all refuse an empty grid, and their
' titles and file names come from the shared ArmazenaDtEscolhida, ArmazenaDataExporta and
' ArmazenaLojaExporta strings. The form-level flags ArmazenaMarcado and ArmazenaExpandeLoja
' remember which action the next mark-all click or right-click on the store grid will take.
Imports DevExpress.Utils
Imports Stimulsoft
Imports SelleRioProcedimentos
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.Data

Imports DevExpress.XtraCharts
Imports System.Drawing

Imports SisUtil


Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Lays out the visible columns: the plan column always takes index 0, then each month from Jan
    ''' to Dez takes the next free index only if its footer total, converted with CDbl2, is above
    ''' zero. For example, totals of Jan 0, Fev 150, Mar 0 and Abr 20 put Fev at index 1 and Abr at
    ''' index 2, and hide Jan and Mar.
    ''' </summary>
    Private Function AjustaGrid() As Boolean
        Try

            ' Next VisibleIndex to hand out; it grows only when a column is shown, so no gaps are
            ' left between visible months.
            Dim TotColuna As Integer = 0

            ColunaPlano2.Visible = True
            ColunaPlano2.VisibleIndex = TotColuna

            TotColuna += 1

            ' A total of zero or below hides the month, so a month whose net total is negative
            ' also disappears from the grid.
            If FuncoesDados.CDbl2(ColunaJan.SummaryText) > 0 Then
                ColunaJan.Visible = True
                ColunaJan.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaJan.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaFev.SummaryText) > 0 Then
                ColunaFev.Visible = True
                ColunaFev.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaFev.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaMar.SummaryText) > 0 Then
                ColunaMar.Visible = True
                ColunaMar.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaMar.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaAbr.SummaryText) > 0 Then
                ColunaAbr.Visible = True
                ColunaAbr.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaAbr.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaMai.SummaryText) > 0 Then
                ColunaMai.Visible = True
                ColunaMai.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaMai.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaJun.SummaryText) > 0 Then
                ColunaJun.Visible = True
                ColunaJun.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaJun.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaJul.SummaryText) > 0 Then
                ColunaJul.Visible = True
                ColunaJul.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaJul.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaAgo.SummaryText) > 0 Then
                ColunaAgo.Visible = True
                ColunaAgo.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaAgo.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaSet.SummaryText) > 0 Then
                ColunaSet.Visible = True
                ColunaSet.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaSet.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaOut.SummaryText) > 0 Then
                ColunaOut.Visible = True
                ColunaOut.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaOut.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaNov.SummaryText) > 0 Then
                ColunaNov.Visible = True
                ColunaNov.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaNov.Visible = False
            End If

            If FuncoesDados.CDbl2(ColunaDez.SummaryText) > 0 Then
                ColunaDez.Visible = True
                ColunaDez.VisibleIndex = TotColuna
                TotColuna = TotColuna + 1
            Else
                ColunaDez.Visible = False
            End If

        Catch ex As Exception
            ' Any failure while laying out columns is shown in a critical message box titled with
            ' the configured application name.
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End Try
    End Function

    ''' <summary>
    ''' Grouping collapses rows by default, so every regrouping of the store grid expands all groups
    ''' again to keep each store row visible.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wraps GridControl2 in a printable link, adds a title, a page-number footer and narrow
    ''' landscape margins, and opens a preview. Returns True only once the preview has been shown,
    ''' and False on an empty grid or on an error.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = Nothing
        Dim pcl As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Try

            ' The empty-grid check comes before any printing objects are created, so returning
            ' early leaves nothing to dispose.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Return False
            End If

            Cursor = Cursors.WaitCursor

            ps = New DevExpress.XtraPrinting.PrintingSystem()
            pcl = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
            pcl.Component = GridControl2

            ' With the multi-store license, the store text is added to the title, and each "LJ" in
            ' it is replaced with " Loja:".
            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Contas a Pagar Mensal" & ArmazenaDtEscolhida & ArmazenaDataExporta
            Else
                FuncoesDados.TituloRelatorio = "Contas a Pagar Mensal" & ArmazenaDtEscolhida & ArmazenaDataExporta & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The title text and the PictureBox1 image are stored in FuncoesDados fields before
            ' CreateDocument, because that call is what raises the marginal header event this
            ' shared handler serves.
            AddHandler pcl.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim footerPage As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' The printing system fills in [Page #] and [Pages #] on each page.
            footerPage.Content.Add("Página [Page #] of [Pages #]")
            footerPage.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The header part is Nothing, so this object adds only the footer; the page header
            ' comes from the marginal header handler.
            Dim header As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerPage)
            FuncoesDados.Figura = PictureBox1.Image
            pcl.PageHeaderFooter = header

            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Left = 5
            pcl.Margins.Right = 5

            pcl.Landscape = True

            ' Margins of 5 are below what most printers allow, so the warning dialog is turned off
            ' to keep it from interrupting every preview.
            pcl.PrintingSystem.ShowMarginsWarning = False

            pcl.CreateDocument()

            ' The preview dialog is modal, so the Finally block disposes the link and printing
            ' system only after the user closes it.
            pcl.ShowPreviewDialog()

            PrintRelatorioFRM = True

        Catch ex As Exception

            ' The error is both shown to the user and recorded, and the function keeps its initial
            ' False result.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Cursor = Cursors.Default
            ' Dispose runs on success, on error and on the empty-grid return, and the cursor is
            ' always restored.
            If pcl IsNot Nothing Then pcl.Dispose()
            If ps IsNot Nothing Then ps.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The handler removes itself on the first paint, so focus is reset to the start date field
    ''' only once and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarMensal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioContasaPagarMensal_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into the Marcar cell of every store row, then flips
    ''' the flag and sets the button caption to the next action. For example, with the flag True
    ''' every row is checked, the caption becomes "Desmarca Todas" and the flag becomes False, so
    ''' the next click unchecks them all.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try

            Dim i As Integer

            ' DataRowCount counts only data rows, not group rows, so the handles 0 to count-1
            ' cover every store row whether or not its group is expanded.
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub ChkBonificados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkPeriodo_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Paints the footer cell of a month column with the footerApp appearance when its total is
    ''' negative. Other columns and non-negative totals keep the default look.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Try

            Select Case e.Column.FieldName
                Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                    If Util.Conversoes.Converters.CDblMister(e.Column.SummaryText) < 0 Then
                        AppearanceHelper.Apply(e.Appearance, footerApp)
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right-click anywhere on the store grid toggles between collapsing and expanding all
    ''' groups. ArmazenaExpandeLoja holds the state left by the last toggle.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try

            If e.Button = System.Windows.Forms.MouseButtons.Right Then

                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking one status box clears the other two, and all three may be left unchecked. Each box
    ''' that is cleared raises its own CheckedChanged, so AjustaColunas can run more than once for a
    ''' single click.
    ''' </summary>
    Private Sub chkPagas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPagas.CheckedChanged
        Try
            If chkPagas.Checked = True Then
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
            End If

            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same exclusivity rule as chkPagas, applied from the Abertas side.
    ''' </summary>
    Private Sub chkAbertas_CheckedChanged(sender As Object, e As EventArgs) Handles chkAbertas.CheckedChanged
        Try
            If chkAbertas.Checked = True Then
                chkPagas.Checked = False
                chkExcluidas.Checked = False
            End If

            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same exclusivity rule, applied from the Excluidas side.
    ''' </summary>
    Private Sub chkExcluidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcluidas.CheckedChanged
        Try
            If chkExcluidas.Checked = True Then
                chkAbertas.Checked = False
                chkPagas.Checked = False
            End If

            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Changing the analytic option only swaps the plan column's source field, and this also
    ''' empties the grid.
    ''' </summary>
    Private Sub chkAnalitico_CheckedChanged(sender As Object, e As EventArgs) Handles chkAnalitico.CheckedChanged
        Try
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both parameters are typed Object, so BeginUpdate, DataSource and EndUpdate are late-bound
    ''' calls. Setting DataSource to Nothing empties the grid, so after any filter change the report
    ''' has to be loaded again to match the new column field.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object)

        Try
            Controle.BeginUpdate()

            Controle.DataSource = Nothing

            ' Analytic mode binds the plan column to "Plano de Contas", and synthetic mode binds
            ' it to "Plano de Contas2". The loaded data must contain whichever field is selected.
            If chkAnalitico.Checked Then
                ColunaPlano2.FieldName = "Plano de Contas"
                ColunaPlano2.Caption = "Plano de Contas 1"
            Else
                ColunaPlano2.FieldName = "Plano de Contas2"
                ColunaPlano2.Caption = "Plano de Contas 2"
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' EndUpdate is in Finally so every BeginUpdate is paired with an EndUpdate even when
            ' an error occurs, which keeps the grid from staying frozen.
            Controle.EndUpdate()
        End Try

    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The file name is "RLTContasMensal" followed by the chosen-date text, with " - " and then all
    ''' spaces removed, then the export date without spaces, then the store text. For example, a
    ''' date text of "A - B" adds "AB".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' The HTML export receives the view rather than the control, and its name follows
                ' the same pattern as the Excel export.
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' The TXT export uses the same name pattern and the same empty-grid message as the
                ' other two exports.
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
