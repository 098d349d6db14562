' Builds a revenue report from the Recebimentos table, one row per cash date and optionally per
' store and per cash register, with three period columns and a total. Load runs PageLoad, which
' sets the dates, loads and marks the store grid and lays out the result grid. The filter button
' runs CarregaRelatorio, which turns the checkboxes and marked stores into one SQL statement and
' loads GridControl1. Printing and the exports work only from what GridView2 already holds. The
' store selection and date strings live in shared fields that CarregaRelatorio and
' PrintFaturamento both overwrite, and any layout checkbox change empties the grid until the next
' filter.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing

Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any failure in PageLoad makes it return False, and the form then closes at once; other
    ''' exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after every setup step finishes. ClickMarcaLoja runs after
    ''' CarregaLojasRelatorios so the store rows just loaded get marked, and CarregandoTela is
    ''' cleared before AjustaColunas lays out the grid.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' RotinaErro is set before the Try so errors logged by UsarCLS carry this routine's name.
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Faturamento por Periodo"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtData()

            Me.Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence the store grid is shown and chkLoja starts checked, so
            ' results are split by store. Otherwise the store panel is hidden and CarregaRelatorio
            ' filters on UsarCLS.ConfigLoja.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Writes the current ClickMarcado value into every store row, then flips the flag and
            ' the button caption.
            ClickMarcaLoja()
            CarregandoTela = False
            AjustaColunas()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtData()
        Try
            ' ToShortDateString followed by CDate drops the time part, so both fields start at
            ' today at midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, even when it has zero rows. It returns False when the
    ''' period is invalid, no store is marked, loading fails or an exception is logged.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False

        UsarCLS.RotinaErro = "CarregaRelatorio"
        Try

            Dim X As Integer

            ' An invalid period stops here and refocuses the start date, so no query runs.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both filters are reset on every run so stores from an earlier run cannot carry over.
            SelecaoLojasC = "" : SelecaoLojas = ""

            ' The store filter is an OR chain with its closing parenthesis added later. For
            ' example, marking stores 1 and 3 gives "(C.Loja = 1 OR C.Loja = 3", and after the
            ' parenthesis is appended it becomes "(C.Loja = 1 OR C.Loja = 3)".
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.Loja = " & UsarCLS.ConfigLoja
            Else
                For X = 0 To GridView5.DataRowCount - 1
                    ' A row counts as marked only when its Marcar cell displays the text
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(X, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' With no store marked the user is told to pick one, and no query is built.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                Me.GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"
            ' Every "C." is removed to make the same condition for the unaliased subqueries. For
            ' example, "(C.Loja = 1 OR C.Loja = 3)" becomes "(Loja = 1 OR Loja = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the progress image and wait cursor paint before the query blocks the
            ' UI thread.
            Application.DoEvents()

            ' The formatted dates are concatenated straight into the SQL text below.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' The select list is built in this order: Data Caixa, optional Loja, optional Nº
            ' Caixa, the columns '1', '2' and '3', then 'Total'.
            Dim Sql As String = "SELECT C.[Data Caixa],"

            If chkLoja.Checked = True Then Sql = Sql & " C.Loja,"
            If ChkCaixa.Checked = True Then Sql = Sql & " C.[Nº Caixa],"

            ' Each pass adds one correlated subquery that sums Valor Total for the outer row's
            ' date with Período equal to X, aliased as the literal X. CONTRA VALE, ASSINADA and
            ' CORTESIA are left out unless their boxes are checked, and SANGRIA DINHEIRO is always
            ' left out of this sum.
            For X = 1 To 3
                Sql = Sql & " (SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"

                If ChkCaixa.Checked = True Then Sql = Sql & " AND [Nº Caixa] = C.[Nº Caixa]"
                If chkContraVale.Checked = False Then Sql = Sql & " AND [Tipo Pagamento] <> 'CONTRA VALE'"
                If chkAssinada.Checked = False Then Sql = Sql & " AND [Tipo Pagamento] <> 'ASSINADA'"
                If ChkCortesias.Checked = False Then Sql = Sql & " AND [Tipo Pagamento] <> 'CORTESIA'"
                Sql = Sql & " AND [Tipo Pagamento] <> 'SANGRIA DINHEIRO'"

                ' When chkSangria is checked, the SANGRIA DINHEIRO total for the same date and
                ' period is subtracted. It is wrapped in ISNULL, so a period with sales of 500 and
                ' withdrawals of 120 shows 380, and one with no withdrawals shows 500. The
                ' positive sum has no ISNULL, so a period with no matching rows shows NULL.
                If chkSangria.Checked = False Then
                    ' With chkLoja checked, each subquery is tied to the outer row's store.
                    ' Otherwise it covers the whole store selection, because result rows are not
                    ' split by store.
                    If chkLoja.Checked = True Then
                        Sql = Sql & " AND Loja = C.Loja AND Período = " & X & ") '" & X & "',"
                    Else
                        Sql = Sql & " AND " & SelecaoLojas & " AND Período = " & X & ") '" & X & "',"
                    End If
                Else
                    If chkLoja.Checked = True Then
                        Sql = Sql & " AND Loja = C.Loja AND Período = " & X & ")" & " - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                    Else
                        Sql = Sql & " AND " & SelecaoLojas & " AND Período = " & X & ")" & " - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                    End If

                    If ChkCaixa.Checked = True Then Sql = Sql & " AND [Nº Caixa] = C.[Nº Caixa]"

                    If chkLoja.Checked = True Then
                        Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja AND Período = " & X & "), 0) '" & X & "',"
                    Else
                        Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND " & SelecaoLojas & " AND Período = " & X & "), 0) '" & X & "',"
                    End If

                End If

            Next X

            ' Total sums every outer row of the group whatever its Período value, so it is not
            ' limited to periods 1 to 3.
            Sql = Sql & " SUM(C.[Valor Total])"

            If chkSangria.Checked = True Then
                ' Subtracts the withdrawals for the whole date across all periods, again narrowed
                ' to the register and to the store or the store selection.
                Sql = Sql & " - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"

                If ChkCaixa.Checked = True Then Sql = Sql & " AND [Nº Caixa] = C.[Nº Caixa]"

                If chkLoja.Checked = True Then
                    Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja), 0)"
                Else
                    Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND " & SelecaoLojas & ") ,0)"
                End If

            End If

            Sql = Sql & " 'Total'"


            ' Each optional exclusion ends with " AND" so the next clause chains on. The date
            ' range includes both ends, and the store condition closes the WHERE.
            Sql = Sql & " FROM Recebimentos C WHERE"

            If chkContraVale.Checked = False Then Sql = Sql & " C.[Tipo Pagamento] <> 'CONTRA VALE' AND"
            If chkAssinada.Checked = False Then Sql = Sql & " C.[Tipo Pagamento] <> 'ASSINADA' AND"
            If ChkCortesias.Checked = False Then Sql = Sql & " C.[Tipo Pagamento] <> 'CORTESIA' AND"
            Sql = Sql & " C.[Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND"
            Sql = Sql & " C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & _
            SelecaoLojasC

            ' The GROUP BY must mirror the optional Loja and Nº Caixa columns added to the select
            ' list. Those columns, and the correlated subqueries that reference them, must be
            ' grouped columns.
            Sql = Sql & " GROUP BY C.[Data Caixa]"

            If chkLoja.Checked = True Then Sql = Sql & ", C.Loja"
            If ChkCaixa.Checked = True Then Sql = Sql & ", C.[Nº Caixa]"

            ' The final SQL text is written to a file on every run before it executes.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Sql)

            ' If loading fails, the function exits early, and the Finally block still restores the
            ' cursor and hides the progress image.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, Sql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = False

            ' A run with zero rows still returns True, after showing a message and refocusing the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                GridView2.BestFitColumns()
            End If

            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Key code 27 is Escape, which closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expanding all groups after each regrouping keeps the grouped data rows visible instead of
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch
        End Try
    End Sub

    Private Sub PbMenuImprimeFaturamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeFaturamento.Click
        Try
            PrintFaturamento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Previews GridControl1 as printed, in landscape with a page-number footer. Returns False when
    ''' the grid is empty or an error is logged.
    ''' </summary>
    Private Function PrintFaturamento() As Boolean
        PrintFaturamento = False
        UsarCLS.RotinaErro = "PrintFaturamento"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Dim phf As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pop As DevExpress.XtraPrinting.PageFooterArea

            Link.Component = GridControl1

            ' The title, dates and picture are stored in shared fields before the document is
            ' created. The date fields now hold display text, replacing the SQL-formatted values
            ' CarregaRelatorio left there.
            TituloRelatorio = "Faturamento por Periodo"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            pop = New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are placeholders that the printing system replaces with the
            ' current page and the page count.
            pop.Content.Add("Página [Page #] of [Pages #]")
            pop.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pop)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = phf
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Landscape = True

            Link.PrintingSystem.ShowMarginsWarning = False
            ' The document must be created before the preview. The preview dialog is modal, so
            ' disposal only happens after the user closes it.
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            PrintFaturamento = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#Region "Metodos de Chamada"

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler detaches before moving focus, so it never runs again, even if LimpaeFoco
            ' throws.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            ' The first paint of the form moves focus to the start date.
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickMarcaLoja()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClickMarcaLoja()
        Try
            Dim X As Integer
            For X = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(X, "Marcar", ClickMarcado)
            Next

            If ClickMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todos"
                ClickMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todos"
                ClickMarcado = True
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "Exportações"

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' The file name joins the start and end date text with "a", after removing the
                ' slashes, which are not allowed in file names.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' The TXT export takes the view rather than the control, with an empty string and
                ' True as its last arguments.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Only chkLoja and ChkCaixa change the layout. Clearing DataSource first means every call
    ''' empties the grid, so the user has to filter again.
    ''' </summary>
    Private Sub AjustaColunas()

        Try
            GridControl1.BeginUpdate()
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()

            Dim Count As Integer = 0
            Dim CountColumn As Integer = 0

            ' Each grouping column is made visible, grouped, then hidden, so only its group rows
            ' show. Store is always the outer group level when present.
            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = Count
                ColLoja.Group()

                ColLoja.Visible = False
                Count = Count + 1
            Else
                ColLoja.Visible = False
            End If

            ' With both boxes checked, the grid groups store, then date, and shows Caixa, Manhã,
            ' Tarde, Noite and Total at indexes 0 to 4. With neither checked, Data takes index 0
            ' followed by the same four.
            If ChkCaixa.Checked = True Then
                ColData.Visible = True
                ColData.GroupIndex = Count
                ColData.Group()

                ColData.Visible = False
                Count = Count + 1

                ColCaixa.Visible = True
                ColCaixa.VisibleIndex = CountColumn
                CountColumn = CountColumn + 1
            Else
                ColData.Visible = True
                ColData.VisibleIndex = CountColumn
                CountColumn = CountColumn + 1

                ColCaixa.Visible = False
            End If

            ColManha.VisibleIndex = CountColumn
            CountColumn = CountColumn + 1
            ColTarde.VisibleIndex = CountColumn
            CountColumn = CountColumn + 1
            ColNoite.VisibleIndex = CountColumn
            CountColumn = CountColumn + 1
            ColTotal.VisibleIndex = CountColumn
            CountColumn = CountColumn + 1

            ' The totaliser setting is reapplied because the column layout has just changed.
            AjustaTotalizador()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' EndUpdate sits in Finally so it always pairs with BeginUpdate, even when the layout
            ' fails.
            GridControl1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' These boxes only change the SQL, but routing them through AjustaColunas clears the grid so
    ''' stale results never sit beside new filter settings.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCaixa.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAssinada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssinada.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkSangria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSangria.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkContraVale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkContraVale.CheckedChanged
        Try
            AjustaColunas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other checkboxes, this one only reapplies the totaliser and leaves the loaded
    ''' data in place.
    ''' </summary>
    Private Sub chkTotalizador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalizador.CheckedChanged
        Try
            AjustaTotalizador()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles the store groups between collapsed and expanded, with ExpandirLojas
    ''' holding the last state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprimeFaturamento40Col_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeFaturamento40Col.Click
        Try
            ' Passes the literal "CAIXA", the ini file path and this terminal's number to the
            ' 40-column print routine.
            PrintFaturamento40Col("CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", UsarCLS.TerminalNumero)
        Catch ex As Exception

        End Try
    End Sub

End Class
