' Builds the per-hour sales report screen, where checkboxes decide how the result grid is grouped,
' which columns appear and in what order, and menu items print or export that grid. FrmColuna and
' ConfiguraColunas both unbind GridControl1 and clear its grouping, then rebuild the layout from
' the checkboxes. Each keeps one running counter for group levels and another for column
' positions. One shared handler sends every checkbox change to FrmColuna. Printing and the three
' exports share a guard that stops on an empty GridView2. A store list grid keeps a "Marcar"
' column that ClickadoLoja sets in bulk and ConfiguraColunas counts.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraPrintingLinks
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the preview dialog has been shown and closed. It returns False on an
    ''' empty grid or on any exception. It wraps GridControl1 in a PrintableComponentLink owned by a
    ''' fresh PrintingSystem and adds a marginal header, a page-number footer and 5-unit margins.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            ' Stops before any printing objects are created. Finally still runs on this Exit
            ' Function, so the cursor is reset even though it was never changed.
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If
            ' The wait cursor stays on during document generation and the modal preview. Finally
            ' restores the default cursor on every exit path.
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim NewEvent As New DevExpress.XtraPrinting.PrintingSystem()
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(NewEvent)
            link.Component = GridControl1
            ' With multiple stores, the title gets a store suffix made by replacing "LJ" in
            ' ArmazenaLojaExporta with " Loja:". For example, "LJ3" turns the title into "Venda
            ' por Hora Loja:3".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Venda por Hora"
            Else
                TituloRelatorio = "Venda por Hora" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The title, the date texts and Figura are copied into form-level fields before
            ' CreateDocument. The marginal header area is generated during CreateDocument, so
            ' these values must already be in place.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The header is drawn by this event handler, not by the PageHeaderFooter below. That
            ' is why the footer object gets Nothing as its header.
            AddHandler link.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)
            Dim pFooterArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' The printing system replaces the [Page #] and [Pages #] placeholders with the
            ' current page and the total page count on each page.
            pFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim footer As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pFooterArea)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = footer
            ' All four margins are set to 5, so the grid fills nearly the whole page.
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5
            ' CreateDocument has to run before ShowPreviewDialog, otherwise the preview would have
            ' no pages. Because the preview is modal, the Dispose calls below run only after the
            ' user closes it.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.Dispose()
            NewEvent.Dispose()
            PrintRelatorioFRM = True
            Exit Function
        Catch ex As Exception
            ' The error is shown to the user and logged through MontaInsertErro. The function then
            ' returns its initial False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The handler detaches itself on the first Paint, so LimpaeFoco on the start-date box runs
    ''' only once, after the form first draws. Later repaints do not reset focus.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports the whole GridControl1 to Excel. The file name is a fixed prefix, then
    ''' ArmazenaDataExporta and ArmazenaLojaExporta, then ".xls". An empty grid gets the same "Lista
    ''' sem dados" message as printing. Any exception is swallowed with no message.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount() > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same empty-grid guard and naming scheme as the Excel export. This one passes the
    ''' GridView2 view rather than the grid control, with an HTML filter for the save dialog.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount() > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Text export with the same naming and guard. The last two arguments are passed straight to
    ''' ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount() > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right-click anywhere on the store grid toggles between collapsing and expanding all of its
    ''' groups. ArmazenaExpandeLoja remembers the last action, so the first right-click acts on
    ''' whatever value that field already holds.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As MouseEventArgs) Handles GridViewLojas.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridViewLojas.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridViewLojas.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grouping and column order from the checkboxes. It does nothing while CarregandoTela
    ''' is True. DataSource is set to Nothing and never re-bound here, so the grid stays empty until
    ''' the data is loaded again.
    ''' </summary>
    Private Sub FrmColuna()
        Try
            If CarregandoTela = True Then Exit Sub
            lblAguarde.Visible = True
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' DoEvents lets the "aguarde" label and the wait cursor repaint before the layout work
            ' blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()

            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            ' contador is the next group level to assign. contadorcoluna is the next VisibleIndex
            ' for the non-grouped columns. Both start at 0 on every call, so the previous layout
            ' has no effect.
            Dim contador As Integer = 0
            Dim contadorcoluna As Integer = 0
            ' Each grouping dimension is made visible, given the next GroupIndex, grouped, then
            ' hidden again. Levels follow the checkbox order Loja, Caixa, Periodo, Fornecedor,
            ' Grupo, Subgrupo. For example, with only Loja and Grupo checked, ColLoja gets level 0
            ' and ColGrupo gets level 1.
            If chkLoja.Checked = False Then
                ColLoja.Visible = False
            Else
                ColLoja.Visible = True
                ColLoja.GroupIndex = contador
                ColLoja.Group()
                ColLoja.Visible = False
                contador = contador + 1
            End If
            If chkCaixa.Checked = False Then
                ColCaixa.Visible = False
            Else
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = contador
                ColCaixa.Group()
                ColCaixa.Visible = False
                contador = contador + 1
            End If
            If chkPeriodo.Checked = False Then
                ColPeriodo.Visible = False
            Else
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = contador
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                contador = contador + 1
            End If
            If chkFornecedor.Checked = False Then
                ColFornecedor.Visible = False
            Else
                ColFornecedor.Visible = True
                ColFornecedor.GroupIndex = contador
                ColFornecedor.Group()
                ColFornecedor.Visible = False
                contador = contador + 1
            End If
            If chkGrupo.Checked = False Then
                ColGrupo.Visible = False
            Else
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = contador
                ColGrupo.Group()
                ColGrupo.Visible = False
                contador = contador + 1
            End If
            If chkSubgrupo.Checked = False Then
                ColSubgrupo.Visible = False
            Else
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = contador
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                contador = contador + 1
            End If
            ' Here the date becomes a visible column, not a group level. It takes the first column
            ' slot when checked.
            If chkData.Checked = False Then
                ColData.Visible = False
            Else
                ColData.VisibleIndex = contadorcoluna
                ColData.Visible = True
                contadorcoluna = contadorcoluna + 1
            End If

            ' chkProduto controls two columns, the code and the product, which take consecutive
            ' slots. For example, with Data and Produto checked, ColData is 0, ColCodigo is 1 and
            ' ColProduto is 2.
            If chkProduto.Checked = False Then
                ColCodigo.Visible = False

            Else
                ColCodigo.VisibleIndex = contadorcoluna
                ColCodigo.Visible = True
                contadorcoluna = contadorcoluna + 1
            End If

            If chkProduto.Checked = False Then
                ColProduto.Visible = False
            Else
                ColProduto.VisibleIndex = contadorcoluna
                ColProduto.Visible = True
                contadorcoluna = contadorcoluna + 1
            End If
            ' The 24 hour columns are shown only while chkInibirHoras is unchecked.
            Col00.Visible = Not chkInibirHoras.Checked
            Col01.Visible = Not chkInibirHoras.Checked
            Col02.Visible = Not chkInibirHoras.Checked
            Col03.Visible = Not chkInibirHoras.Checked
            Col04.Visible = Not chkInibirHoras.Checked
            Col05.Visible = Not chkInibirHoras.Checked
            Col06.Visible = Not chkInibirHoras.Checked
            Col07.Visible = Not chkInibirHoras.Checked
            Col08.Visible = Not chkInibirHoras.Checked
            Col09.Visible = Not chkInibirHoras.Checked
            Col10.Visible = Not chkInibirHoras.Checked
            Col11.Visible = Not chkInibirHoras.Checked
            Col12.Visible = Not chkInibirHoras.Checked
            Col13.Visible = Not chkInibirHoras.Checked
            Col14.Visible = Not chkInibirHoras.Checked
            Col15.Visible = Not chkInibirHoras.Checked
            Col16.Visible = Not chkInibirHoras.Checked
            Col17.Visible = Not chkInibirHoras.Checked
            Col18.Visible = Not chkInibirHoras.Checked
            Col19.Visible = Not chkInibirHoras.Checked
            Col20.Visible = Not chkInibirHoras.Checked
            Col21.Visible = Not chkInibirHoras.Checked
            Col22.Visible = Not chkInibirHoras.Checked
            Col23.Visible = Not chkInibirHoras.Checked
            ' The hour columns take positions right after the descriptive columns, one after
            ' another. For example, with Data and Produto checked, Col00 gets index 3 and Col01
            ' gets index 4.
            If chkInibirHoras.Checked = False Then
                Col00.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col01.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col02.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col03.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col04.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col05.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col06.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col06.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col07.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col08.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col09.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col10.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col11.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col12.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col13.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col14.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col15.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col16.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col17.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col18.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col19.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col20.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col21.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col22.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
                Col23.VisibleIndex = contadorcoluna
                contadorcoluna = contadorcoluna + 1
            End If
            ' The day total always comes after the last assigned position. With hours hidden and
            ' only Produto checked, the codes and product take 0 and 1, so ColTotalDia gets 2.
            ColTotalDia.VisibleIndex = contadorcoluna
            contadorcoluna = contadorcoluna + 1
            ' Keeps grouped columns out of the data area, so each grouped dimension appears only
            ' in the group rows.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One handler covers every layout checkbox, including chkPorQuantidade and chkPorValor.
    ''' FrmColuna does not read those two, so for them the handler only re-runs the same layout.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaixa.CheckedChanged, chkData.CheckedChanged, _
                                                                                chkGrupo.CheckedChanged, chkFornecedor.CheckedChanged, _
                                                                                chkPeriodo.CheckedChanged, chkProduto.CheckedChanged, _
                                                                                chkSubgrupo.CheckedChanged, chkInibirHoras.CheckedChanged, _
                                                                                chkLoja.CheckedChanged, chkPorQuantidade.CheckedChanged, chkPorValor.CheckedChanged
        Try

            FrmColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Display is the format string applied to every group summary added here. Compared with
    ''' FrmColuna, this makes the date a grouping level, always hides the code column, and can add
    ''' per-group sums. The final refresh, best-fit and FrmEvento steps run even while
    ''' CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColunas(ByVal Display As String)
        Try
            If CarregandoTela = False Then
                lblAguarde.Visible = True
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                System.Windows.Forms.Application.DoEvents()

                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()
                ' Clearing GroupSummary first stops repeated calls from piling up duplicate sum
                ' rows in each group.
                GridView2.GroupSummary.Clear()
                Dim Quantidadelojas As Integer = 0

                ' Counts the store rows whose "Marcar" cell displays as "Checked". The count is
                ' taken only when the store checkbox is visible, so it stays 0 in single-store
                ' mode.
                If chkLoja.Visible = True Then
                    For i = 0 To GridViewLojas.DataRowCount - 1
                        If GridViewLojas.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            Quantidadelojas = Quantidadelojas + 1
                        End If
                    Next
                End If

                Dim contador As Integer = 0
                Dim contadorcoluna As Integer = 0
                If chkLoja.Checked = False Then
                    ColLoja.Visible = False
                Else
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = contador
                    ColLoja.Group()
                    ColLoja.Visible = False
                    contador = contador + 1
                End If
                ' The date is the second grouping level here, after Loja. The full order is Loja,
                ' Data, Caixa, Periodo, Fornecedor, Grupo, Subgrupo. For example, with Data and
                ' Subgrupo checked, ColData gets level 0 and ColSubgrupo gets level 1.
                If chkData.Checked = False Then
                    ColData.Visible = False
                Else
                    ColData.Visible = True
                    ColData.GroupIndex = contador
                    ColData.Group()
                    ColData.Visible = False
                    contador = contador + 1
                End If
                If chkCaixa.Checked = False Then
                    ColCaixa.Visible = False
                Else
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = contador
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    contador = contador + 1
                End If
                If chkPeriodo.Checked = False Then
                    ColPeriodo.Visible = False
                Else
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = contador
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    contador = contador + 1
                End If
                If chkFornecedor.Checked = False Then
                    ColFornecedor.Visible = False
                Else
                    ColFornecedor.Visible = True
                    ColFornecedor.GroupIndex = contador
                    ColFornecedor.Group()
                    ColFornecedor.Visible = False
                    contador = contador + 1
                End If
                If chkGrupo.Checked = False Then
                    ColGrupo.Visible = False
                Else
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = contador
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    contador = contador + 1
                End If
                If chkSubgrupo.Checked = False Then
                    ColSubgrupo.Visible = False
                Else
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = contador
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    contador = contador + 1
                End If
                ' The code column is always hidden here. ColProduto gets a non-negative
                ' VisibleIndex when checked, which shows it in the XtraGrid. Since contadorcoluna
                ' is still 0, it becomes the first column.
                ColCodigo.Visible = False
                If chkProduto.Checked = False Then
                    ColProduto.Visible = False
                Else
                    ColProduto.VisibleIndex = contadorcoluna
                    contadorcoluna = contadorcoluna + 1
                End If
                Col00.Visible = Not chkInibirHoras.Checked
                Col01.Visible = Not chkInibirHoras.Checked
                Col02.Visible = Not chkInibirHoras.Checked
                Col03.Visible = Not chkInibirHoras.Checked
                Col04.Visible = Not chkInibirHoras.Checked
                Col05.Visible = Not chkInibirHoras.Checked
                Col06.Visible = Not chkInibirHoras.Checked
                Col07.Visible = Not chkInibirHoras.Checked
                Col08.Visible = Not chkInibirHoras.Checked
                Col09.Visible = Not chkInibirHoras.Checked
                Col10.Visible = Not chkInibirHoras.Checked
                Col11.Visible = Not chkInibirHoras.Checked
                Col12.Visible = Not chkInibirHoras.Checked
                Col13.Visible = Not chkInibirHoras.Checked
                Col14.Visible = Not chkInibirHoras.Checked
                Col15.Visible = Not chkInibirHoras.Checked
                Col16.Visible = Not chkInibirHoras.Checked
                Col17.Visible = Not chkInibirHoras.Checked
                Col18.Visible = Not chkInibirHoras.Checked
                Col19.Visible = Not chkInibirHoras.Checked
                Col20.Visible = Not chkInibirHoras.Checked
                Col21.Visible = Not chkInibirHoras.Checked
                Col22.Visible = Not chkInibirHoras.Checked
                Col23.Visible = Not chkInibirHoras.Checked
                ' Per-group subtotals are optional. The hour field names come from formatting 0–23
                ' with "00", so for example 7 becomes "07", matching the hour column field names.
                ' Hour sums are added only while hours are shown, and the "Total" sum is added
                ' whenever subtotals are on.
                If chkTotalizadorParcial.Checked = True Then
                    If chkInibirHoras.Checked = False Then
                        For i = 0 To 23
                            GridView2.GroupSummary.Add(SummaryItemType.Sum, CDbl2(i).ToString("00"), GridView2.Columns(CDbl2(i).ToString("00")), Display)
                        Next
                    End If
                    GridView2.GroupSummary.Add(SummaryItemType.Sum, "Total", GridView2.Columns("Total"), Display)
                End If
            End If
            ' These steps run outside the CarregandoTela check. BestFitColumns resizes the columns
            ' to their content after the refresh, and then FrmEvento runs.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            GridView2.BestFitColumns()
            FrmEvento()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the hour columns whose footer summary text converts through CDbl2 to a value
    ''' greater than 0. Columns at zero or below are hidden. The footer totals must already be
    ''' computed from loaded data for this to reflect the current result.
    ''' </summary>
    Private Function ZeradoEsconde() As Boolean
        Try
            ' Positions start at 1, which leaves index 0 free for a leading column. Kept columns
            ' are packed with no gaps: for example, if only Col08 and Col12 have positive totals,
            ' Col08 gets 1 and Col12 gets 2.
            Dim c As Integer = 1
            If CDbl2(Col00.SummaryText) > 0 Then
                Col00.Visible = True
                Col00.VisibleIndex = c
                c = c + 1
            Else
                Col00.Visible = False
            End If
            If CDbl2(Col01.SummaryText) > 0 Then
                Col01.Visible = True
                Col01.VisibleIndex = c
                c = c + 1
            Else
                Col01.Visible = False
            End If
            If CDbl2(Col02.SummaryText) > 0 Then
                Col02.Visible = True
                Col02.VisibleIndex = c
                c = c + 1
            Else
                Col02.Visible = False
            End If
            If CDbl2(Col03.SummaryText) > 0 Then
                Col03.Visible = True
                Col03.VisibleIndex = c
                c = c + 1
            Else
                Col03.Visible = False
            End If
            If CDbl2(Col04.SummaryText) > 0 Then
                Col04.Visible = True
                Col04.VisibleIndex = c
                c = c + 1
            Else
                Col04.Visible = False
            End If
            If CDbl2(Col05.SummaryText) > 0 Then
                Col05.Visible = True
                Col05.VisibleIndex = c
                c = c + 1
            Else
                Col05.Visible = False
            End If
            If CDbl2(Col06.SummaryText) > 0 Then
                Col06.Visible = True
                Col06.VisibleIndex = c
                c = c + 1
            Else
                Col06.Visible = False
            End If
            If CDbl2(Col07.SummaryText) > 0 Then
                Col07.Visible = True
                Col07.VisibleIndex = c
                c = c + 1
            Else
                Col07.Visible = False
            End If
            If CDbl2(Col08.SummaryText) > 0 Then
                Col08.Visible = True
                Col08.VisibleIndex = c
                c = c + 1
            Else
                Col08.Visible = False
            End If
            If CDbl2(Col09.SummaryText) > 0 Then
                Col09.Visible = True
                Col09.VisibleIndex = c
                c = c + 1
            Else
                Col09.Visible = False
            End If
            If CDbl2(Col10.SummaryText) > 0 Then
                Col10.Visible = True
                Col10.VisibleIndex = c
                c = c + 1
            Else
                Col10.Visible = False
            End If
            If CDbl2(Col11.SummaryText) > 0 Then
                Col11.Visible = True
                Col11.VisibleIndex = c
                c = c + 1
            Else
                Col11.Visible = False
            End If
            If CDbl2(Col12.SummaryText) > 0 Then
                Col12.Visible = True
                Col12.VisibleIndex = c
                c = c + 1
            Else
                Col12.Visible = False
            End If
            If CDbl2(Col13.SummaryText) > 0 Then
                Col13.Visible = True
                Col13.VisibleIndex = c
                c = c + 1
            Else
                Col13.Visible = False
            End If
            If CDbl2(Col14.SummaryText) > 0 Then
                Col14.Visible = True
                Col14.VisibleIndex = c
                c = c + 1
            Else
                Col14.Visible = False
            End If
            If CDbl2(Col15.SummaryText) > 0 Then
                Col15.Visible = True
                Col15.VisibleIndex = c
                c = c + 1
            Else
                Col15.Visible = False
            End If
            If CDbl2(Col16.SummaryText) > 0 Then
                Col16.Visible = True
                Col16.VisibleIndex = c
                c = c + 1
            Else
                Col16.Visible = False
            End If
            If CDbl2(Col17.SummaryText) > 0 Then
                Col17.Visible = True
                Col17.VisibleIndex = c
                c = c + 1
            Else
                Col17.Visible = False
            End If
            If CDbl2(Col18.SummaryText) > 0 Then
                Col18.Visible = True
                Col18.VisibleIndex = c
                c = c + 1
            Else
                Col18.Visible = False
            End If
            If CDbl2(Col19.SummaryText) > 0 Then
                Col19.Visible = True
                Col19.VisibleIndex = c
                c = c + 1
            Else
                Col19.Visible = False
            End If
            If CDbl2(Col20.SummaryText) > 0 Then
                Col20.Visible = True
                Col20.VisibleIndex = c
                c = c + 1
            Else
                Col20.Visible = False
            End If
            If CDbl2(Col21.SummaryText) > 0 Then
                Col21.Visible = True
                Col21.VisibleIndex = c
                c = c + 1
            Else
                Col21.Visible = False
            End If
            If CDbl2(Col22.SummaryText) > 0 Then
                Col22.Visible = True
                Col22.VisibleIndex = c
                c = c + 1
            Else
                Col22.Visible = False
            End If
            If CDbl2(Col23.SummaryText) > 0 Then
                Col23.Visible = True
                Col23.VisibleIndex = c
                c = c + 1
            Else
                Col23.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets "Marcar" on every store row to Value and stores the same value in btnTodasLojas. The
    ''' button caption then offers the opposite action: after marking all it reads "[ ] Desmarcar",
    ''' and after clearing it reads "[x] Marcar". With an empty store grid the loop is skipped, but
    ''' the flag and caption still change.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try

            For i = 0 To GridViewLojas.DataRowCount - 1
                GridViewLojas.SetRowCellValue(i, "Marcar", Value)
            Next
            btnTodasLojas = Value
            If btnTodasLojas = True Then
                btMarcarTodos.Text = "[ ] Desmarcar"
            Else
                btMarcarTodos.Text = "[x] Marcar"
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
