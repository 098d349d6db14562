' Lays out, prints and exports an hourly sales report held in a DevExpress grid (GridControl1 with
' view GridView2), where Col00 to Col23 hold per-hour values and a total column follows them.
' Checkboxes drive the layout: each checked dimension becomes a group level, numbered in a fixed
' order by a counter, while detail columns get consecutive visible positions from a second
' counter. The hour columns are shown or hidden together by chkInibirHoras. FrmColuna and
' ConfiguraColunas both clear the grid's data source, so a data source has to be assigned again
' before rows reappear. Printing, HTML, TXT and Excel export all stop with a message when
' GridView2 has no data rows.
#Region "Imports"
Imports ClassesMisterChefNet.ClasseValidacoes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
#End Region

Partial Public Class FRM_Relatorio_ProdutoHappyHour_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods"

    ''' <summary>
    ''' Returns True only when the preview dialog was shown and closed without an exception, and
    ''' False for an empty list or any error. The function name doubles as the result variable, so
    ''' the early Return and the Catch path both yield the False set on the next line.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False

        Try
            ' Checks before any printing objects exist, so an empty list allocates nothing;
            ' Finally still resets the cursor.
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Return PrintRelatorioFRM
            End If

            Cursor = Cursors.WaitCursor


            ' A new PrintingSystem is created on every call and disposed, together with the link,
            ' after the preview closes.
            Dim pcl As New PrintableComponentLink(New PrintingSystem())

            ' The link prints the grid control in its current state, so the grouping, hidden
            ' columns and summaries set by the layout methods carry into the printout.
            pcl.Component = Me.GridControl1

            ' With the multi-store licence, every "LJ" in ArmazenaLojaExporta becomes " Loja:", so
            ' a value of "LJ3" gives the title "Venda por Hora Loja:3".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Venda por Hora"
            Else
                TituloRelatorio = "Venda por Hora" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The date boxes' text is copied as typed, with no parsing or validation, into fields
            ' shared with the rest of the class.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Attached before CreateDocument, which raises CreateMarginalHeaderArea; attached
            ' afterwards, it would have no effect. The link is new on each call, so handlers do
            ' not pile up across prints.
            AddHandler pcl.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea


            Dim footer As New PageFooterArea()

            ' [Page #] and [Pages #] are filled by the printing system with the current page number and the
            ' page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            ' Far alignment puts the page text at the bottom edge of the footer area.
            footer.LineAlignment = BrickAlignment.Far
            ' The header argument is Nothing, so this object supplies only the footer; the page
            ' header comes from the event attached above.
            Dim phfRight As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)

            ' DirectCast throws if the picture box holds an image that is not a Bitmap. The Catch
            ' below turns that into the error message and a False result, and Figura is set before
            ' the document is built.
            Figura = DirectCast(PictureBox1.Image, Bitmap)

            pcl.PageHeaderFooter = phfRight




            ' Small margins of 5 on every side leave nearly the whole page to the grid.
            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Right = 5
            pcl.Margins.Left = 5

            ' CreateDocument must run before the preview: it builds the pages and fires the header
            ' event, so every shared field above has to be set first.
            pcl.CreateDocument()

            ' The preview is modal, so disposal waits until the user closes the dialog.
            pcl.ShowPreviewDialog()
            pcl.PrintingSystem.Dispose()
            pcl.Dispose()


            PrintRelatorioFRM = True

        Catch ex As Exception
            ' The error is both shown and recorded, and the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "Events"

    ''' <summary>
    ''' This runs on the first paint only and sends focus to the start date. Any error it raises
    ''' is ignored.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler is detached before LimpaeFoco runs, so even when LimpaeFoco throws,
            ' later paints do not retry it.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint

            LimpaeFoco(txtDataInicio, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            ' The file name is the fixed prefix, then ArmazenaDataExporta, then
            ' ArmazenaLojaExporta, then the extension. Excel export receives the grid control, and
            ' the HTML and TXT exports receive the view. Any exception is swallowed without a
            ' message.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' Same guard and naming as the Excel export, but the view is passed instead of the
                ' control.
                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' Same guard and naming as the other exports, with two extra arguments for the TXT
                ' helper.
                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridViewLojas.MouseDown
        Try

            ' Only the right button acts: ArmazenaExpandeLoja holds the last state set here, and
            ' each right click flips the store grid between all groups collapsed and all expanded.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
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
    ''' Rebuilds grouping and column order from the checkboxes. The group levels run in the order
    ''' store, cash register, period, supplier, group, subgroup, and the date stays a plain column
    ''' rather than a group level.
    ''' </summary>
    Private Sub FrmColuna()
        Try

            ' Does nothing while CarregandoTela is True; the Finally block still hides the label
            ' and resets the cursor.
            If CarregandoTela = False Then

                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                ' DoEvents lets the wait label and cursor paint before the grid is reworked.
                System.Windows.Forms.Application.DoEvents()
                ' Unbinding here leaves the grid empty when this method returns.
                Me.GridControl1.DataSource = Nothing


                ' Clearing the grouping first lets the group levels be numbered again from 0 on
                ' each call.
                GridView2.ClearGrouping()
                Dim nC As Integer
                nC = 0
                Dim n As Integer
                n = 0

                ' Each checked dimension is shown, given the next GroupIndex nC, grouped and then
                ' hidden again, so the levels stay consecutive. For example, with only cash
                ' register and group checked, ColCaixa gets level 0 and ColGrupo level 1.
                If chkLoja.Checked = False Then
                    ColLoja.Visible = False
                Else
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = nC
                    ColLoja.Group()
                    ColLoja.Visible = False
                    nC = nC + 1
                End If

                If chkCaixa.Checked = False Then
                    ColCaixa.Visible = False
                Else
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = nC
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    nC = nC + 1
                End If

                If chkPeriodo.Checked = False Then
                    ColPeriodo.Visible = False
                Else
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = nC
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    nC = nC + 1
                End If

                If chkFornecedor.Checked = False Then
                    ColFornecedor.Visible = False
                Else
                    ColFornecedor.Visible = True
                    ColFornecedor.GroupIndex = nC
                    ColFornecedor.Group()
                    ColFornecedor.Visible = False
                    nC = nC + 1
                End If

                If chkGrupo.Checked = False Then
                    ColGrupo.Visible = False
                Else
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = nC
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    nC = nC + 1
                End If

                If chkSubgrupo.Checked = False Then
                    ColSubgrupo.Visible = False
                Else
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = nC
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    nC = nC + 1
                End If


                ' n counts visible detail positions from 0. With date and product checked, ColData
                ' is at 0, ColCodigo at 1 and ColProduto at 2, and the hour columns start at 3.
                If chkData.Checked = False Then
                    ColData.Visible = False
                Else
                    ColData.VisibleIndex = n
                    ColData.Visible = True
                    n = n + 1
                End If


                ' The single product checkbox controls both the code column and the name column.
                If chkProduto.Checked = False Then
                    ColCodigo.Visible = False
                Else
                    ColCodigo.VisibleIndex = n
                    ColCodigo.Visible = True
                    n = n + 1
                End If

                If chkProduto.Checked = False Then
                    ColProduto.Visible = False
                Else
                    ColProduto.VisibleIndex = n
                    ColProduto.Visible = True
                    n = n + 1
                End If

                ' All 24 hour columns follow one checkbox, so they are shown or hidden as a block.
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

                ' Hour positions are only assigned when the hours are shown, and they continue
                ' after the detail columns.
                If Not chkInibirHoras.Checked Then
                    Col00.VisibleIndex = n : n = n + 1
                    Col01.VisibleIndex = n : n = n + 1
                    Col02.VisibleIndex = n : n = n + 1
                    Col03.VisibleIndex = n : n = n + 1
                    Col04.VisibleIndex = n : n = n + 1
                    Col05.VisibleIndex = n : n = n + 1
                    Col06.VisibleIndex = n : n = n + 1
                    Col06.VisibleIndex = n : n = n + 1
                    Col07.VisibleIndex = n : n = n + 1
                    Col08.VisibleIndex = n : n = n + 1
                    Col09.VisibleIndex = n : n = n + 1
                    Col10.VisibleIndex = n : n = n + 1
                    Col11.VisibleIndex = n : n = n + 1
                    Col12.VisibleIndex = n : n = n + 1
                    Col13.VisibleIndex = n : n = n + 1
                    Col14.VisibleIndex = n : n = n + 1
                    Col15.VisibleIndex = n : n = n + 1
                    Col16.VisibleIndex = n : n = n + 1
                    Col17.VisibleIndex = n : n = n + 1
                    Col18.VisibleIndex = n : n = n + 1
                    Col19.VisibleIndex = n : n = n + 1
                    Col20.VisibleIndex = n : n = n + 1
                    Col21.VisibleIndex = n : n = n + 1
                    Col22.VisibleIndex = n : n = n + 1
                    Col23.VisibleIndex = n : n = n + 1
                End If

                ' The total column takes the next position: right after the last hour column, or
                ' right after the detail columns when the hours are hidden.
                ColTotalDia.VisibleIndex = n
                n = n + 1

                ' Keeps the grouped columns out of the data area, so they appear only as group
                ' rows.
                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()


                System.Windows.Forms.Application.DoEvents()

            End If
            
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
        
             
    End Sub

    ''' <summary>
    ''' A change to any of the listed checkboxes rebuilds the layout through FrmColuna, and its own
    ''' errors are shown there.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkData.CheckedChanged, chkCaixa.CheckedChanged, chkPeriodo.CheckedChanged, chkFornecedor.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkProduto.CheckedChanged, chkInibirHoras.CheckedChanged
        Try

            FrmColuna()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Display is the format string passed to every group summary that is added. Unlike FrmColuna,
    ''' the date is a group level here, placed right after the store.
    ''' </summary>
    Private Sub ConfiguraColunas(Display As String)
        Try

            If CarregandoTela = False Then

                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                System.Windows.Forms.Application.DoEvents()
                Me.GridControl1.DataSource = Nothing


                GridView2.ClearGrouping()
                ' The summaries are cleared as well as the grouping, so repeated calls do not
                ' stack duplicate summaries.
                GridView2.GroupSummary.Clear()


                ' Counts the store rows whose Marcar cell displays "Checked", and only when the
                ' store checkbox is visible. With 3 of 5 stores marked, LinLoja is 3.
                Dim LinLoja As Integer = 0
                If chkLoja.Visible = True Then
                    For i As Integer = 0 To GridViewLojas.DataRowCount - 1
                        If GridViewLojas.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            LinLoja = LinLoja + 1
                        End If
                    Next
                End If

                Dim nC As Integer
                Dim n As Integer
                n = 0
                nC = 0

                ' Same pattern as FrmColuna: show, set GroupIndex nC, group, hide, then advance
                ' nC. With store and date checked, the store is level 0 and the date level 1.
                If chkLoja.Checked Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = nC
                    ColLoja.Group()
                    ColLoja.Visible = False
                    nC = nC + 1
                Else
                    ColLoja.Visible = False
                End If


                If chkData.Checked Then
                    ColData.Visible = True
                    ColData.GroupIndex = nC
                    ColData.Group()
                    ColData.Visible = False
                    nC = nC + 1
                Else
                    ColData.Visible = False
                End If

                If chkCaixa.Checked Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = nC
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    nC = nC + 1
                Else
                    ColCaixa.Visible = False
                End If

                If chkPeriodo.Checked Then
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = nC
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    nC = nC + 1
                Else
                    ColPeriodo.Visible = False
                End If

                If chkFornecedor.Checked Then
                    ColFornecedor.Visible = True
                    ColFornecedor.GroupIndex = nC
                    ColFornecedor.Group()
                    ColFornecedor.Visible = False
                    nC = nC + 1
                Else
                    ColFornecedor.Visible = False
                End If

                If chkGrupo.Checked Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = nC
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    nC = nC + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = nC
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    nC = nC + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' The code column is hidden here whatever the product checkbox says.
                ColCodigo.Visible = False


                ' The product name is the only detail column given a position here, and it takes
                ' position 0 when checked.
                If chkProduto.Checked Then
                    ColProduto.VisibleIndex = n
                    n = n + 1
                Else
                    ColProduto.Visible = False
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

                ' With partial totals, a Sum group summary is added for each hour field and for
                ' "Total". The field name is the hour in two digits, so index 7 gives "07". The
                ' hour summaries are skipped when the hours are hidden.
                If chkTotalizadorParcial.Checked Then

                    If Not chkInibirHoras.Checked Then
                        For index As Int32 = 0 To 23
                            GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, CDbl2(CStr(index)).ToString("00"), GridView2.Columns(CDbl2(CStr(index)).ToString("00")), Display)
                        Next
                    End If
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridView2.Columns("Total"), Display)

                End If

            End If

            ' These lines sit outside the CarregandoTela check, so the refresh, the column fit and
            ' FrmEvento run even while the screen is loading.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            ' Best-fit runs after the summaries are added, so the column widths also take the
            ' summary text into account.
            GridView2.BestFitColumns()
            FrmEvento()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the hour columns whose summary text parses to more than zero, placing them one
    ''' after another from position 1. If only 11, 12 and 18 have values, Col11 goes to 1, Col12 to
    ''' 2 and Col18 to 3, and every other hour column is hidden. It depends on the column summaries
    ''' already holding computed text.
    ''' </summary>
    Private Function ZeradoEsconde() As Boolean
        Try


            Dim n As Integer
            n = 1

            ' A summary text that CDbl2 reads as zero or less counts as empty, and that hour
            ' column is hidden.
            If CDbl2(Col00.SummaryText) > 0 Then
                Col00.Visible = True
                Col00.VisibleIndex = n
                n = n + 1
            Else
                Col00.Visible = False
            End If

            If CDbl2(Col01.SummaryText) > 0 Then
                Col01.Visible = True
                Col01.VisibleIndex = n
                n = n + 1
            Else
                Col01.Visible = False
            End If

            If CDbl2(Col02.SummaryText) > 0 Then
                Col02.Visible = True
                Col02.VisibleIndex = n
                n = n + 1
            Else
                Col02.Visible = False
            End If

            If CDbl2(Col03.SummaryText) > 0 Then
                Col03.Visible = True
                Col03.VisibleIndex = n
                n = n + 1
            Else
                Col03.Visible = False
            End If

            If CDbl2(Col04.SummaryText) > 0 Then
                Col04.Visible = True
                Col04.VisibleIndex = n
                n = n + 1
            Else
                Col04.Visible = False
            End If

            If CDbl2(Col05.SummaryText) > 0 Then
                Col05.Visible = True
                Col05.VisibleIndex = n
                n = n + 1
            Else
                Col05.Visible = False
            End If

            If CDbl2(Col06.SummaryText) > 0 Then
                Col06.Visible = True
                Col06.VisibleIndex = n
                n = n + 1
            Else
                Col06.Visible = False
            End If

            If CDbl2(Col07.SummaryText) > 0 Then
                Col07.Visible = True
                Col07.VisibleIndex = n
                n = n + 1
            Else
                Col07.Visible = False
            End If

            If CDbl2(Col08.SummaryText) > 0 Then
                Col08.Visible = True
                Col08.VisibleIndex = n
                n = n + 1
            Else
                Col08.Visible = False
            End If

            If CDbl2(Col09.SummaryText) > 0 Then
                Col09.Visible = True
                Col09.VisibleIndex = n
                n = n + 1
            Else
                Col09.Visible = False
            End If

            If CDbl2(Col10.SummaryText) > 0 Then
                Col10.Visible = True
                Col10.VisibleIndex = n
                n = n + 1
            Else
                Col10.Visible = False
            End If

            If CDbl2(Col11.SummaryText) > 0 Then
                Col11.Visible = True
                Col11.VisibleIndex = n
                n = n + 1
            Else
                Col11.Visible = False
            End If

            If CDbl2(Col12.SummaryText) > 0 Then
                Col12.Visible = True
                Col12.VisibleIndex = n
                n = n + 1
            Else
                Col12.Visible = False
            End If

            If CDbl2(Col13.SummaryText) > 0 Then
                Col13.Visible = True
                Col13.VisibleIndex = n
                n = n + 1
            Else
                Col13.Visible = False
            End If

            If CDbl2(Col14.SummaryText) > 0 Then
                Col14.Visible = True
                Col14.VisibleIndex = n
                n = n + 1
            Else
                Col14.Visible = False
            End If

            If CDbl2(Col15.SummaryText) > 0 Then
                Col15.Visible = True
                Col15.VisibleIndex = n
                n = n + 1
            Else
                Col15.Visible = False
            End If

            If CDbl2(Col16.SummaryText) > 0 Then
                Col16.Visible = True
                Col16.VisibleIndex = n
                n = n + 1
            Else
                Col16.Visible = False
            End If

            If CDbl2(Col17.SummaryText) > 0 Then
                Col17.Visible = True
                Col17.VisibleIndex = n
                n = n + 1
            Else
                Col17.Visible = False
            End If

            If CDbl2(Col18.SummaryText) > 0 Then
                Col18.Visible = True
                Col18.VisibleIndex = n
                n = n + 1
            Else
                Col18.Visible = False
            End If

            If CDbl2(Col19.SummaryText) > 0 Then
                Col19.Visible = True
                Col19.VisibleIndex = n
                n = n + 1
            Else
                Col19.Visible = False
            End If

            If CDbl2(Col20.SummaryText) > 0 Then
                Col20.Visible = True
                Col20.VisibleIndex = n
                n = n + 1
            Else
                Col20.Visible = False
            End If

            If CDbl2(Col21.SummaryText) > 0 Then
                Col21.Visible = True
                Col21.VisibleIndex = n
                n = n + 1
            Else
                Col21.Visible = False
            End If

            If CDbl2(Col22.SummaryText) > 0 Then
                Col22.Visible = True
                Col22.VisibleIndex = n
                n = n + 1
            Else
                Col22.Visible = False
            End If

            If CDbl2(Col23.SummaryText) > 0 Then
                Col23.Visible = True
                Col23.VisibleIndex = n
                n = n + 1
            Else
                Col23.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets Marcar to the same value on every store row, stores that value in btnTodasLojas, and
    ''' sets the button caption to the next action. After marking all stores, the button reads
    ''' "Desmarcar".
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try

            For i As Int32 = 0 To GridViewLojas.DataRowCount - 1
                GridViewLojas.SetRowCellValue(i, "Marcar", Value)
            Next

            ' btnTodasLojas keeps the last value applied, so the caller can read it to decide
            ' whether the next click marks or unmarks.
            btnTodasLojas = Value
            If btnTodasLojas Then
                btMarcarTodos.Text = "Desmarcar"
            Else
                btMarcarTodos.Text = "Marcar"
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
