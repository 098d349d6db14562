' Produces a revenue report broken down by payment type for a date range. On load, PageLoad resets
' both dates to today, shows the store grid only under a multi-store licence, and marks every
' store. The Filter button runs CarregaRelatorio. It turns the checked stores into SQL filters and
' export labels, has AjustaColunas shape GridView2, and builds one subquery per payment-type
' column. It then runs a stored procedure and loads its result into GridControl1. ArmazenaMarcado
' carries the mark/unmark toggle between calls, and PrintRelatorioFRM prints whatever GridView2
' currently holds.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_RelatorioFaturamento
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' When PageLoad reports failure the form is closed at once, so a half-initialised report
    ''' window never stays open.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every setup step completes; any exception is shown and logged, and the
    ''' False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Resultado As Boolean = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Faturamento por Tipo de Pagamento"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            ' Runs before the store grid is built, so both date boxes already hold today when the
            ' user first sees the form.
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are re-enabled
            ' afterwards, keeping the period from being edited mid-setup.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence the store column is on by default and the store grid is
            ' filled; otherwise the whole store panel is hidden and CarregaRelatorio falls back to
            ' the configured store.
            If Licenca_Multilojas Then
                Me.chkLoja.Visible = True
                Me.chkLoja.Checked = True
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.chkLoja.Visible = False
                Me.chkLoja.Checked = False
                Me.OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Called once at load so all stores start marked, provided ArmazenaMarcado is True at
            ' that point; the call also flips the toggle for the next button click.
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default
            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resultado
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Assigning the short date string to DateTime drops the time part, so the period
            ' starts and ends on whole days.
            Me.txtDataInicio.DateTime = Now.ToShortDateString
            Me.txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, including when it comes back empty. It returns False
    ''' on an invalid period, no store chosen, a load failure or an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim myNovovalor1 As Double
        Dim Resultado As Boolean = False
        Dim Sql As String
        Dim DataInicial As String, DataFinal As String
        Dim ColBandInfo As DevExpress.XtraGrid.Columns.GridColumn
        Dim SelecaoTotal As String
        Dim Linha As Integer

        Try

            ' An invalid period clears and focuses the start date, and the function leaves with
            ' False before any query is built.
            If Not ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) Then
                FuncoesDados.LimpaeFoco(Me.txtDataInicio, False)
                Exit Function
            End If

            SelecaoLoja = ""
            SelecaoLojaC = ""
            ' Builds SelecaoLojaC as an open "(C.Loja = n OR C.Loja = m" clause and the export
            ' label ArmazenaLojaExporta. With a single store, configured store 3 gives "(C.Loja =
            ' 3" and "LJ03".
            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(C.Loja = " & ClasseFuncoesGerais.ConfigLoja
                myNovovalor1 = ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & myNovovalor1.ToString("00")
            Else
                ' Only grid rows whose Marcar cell displays "Checked" count. Checking stores 1 and
                ' 12 yields "(C.Loja = 1 OR C.Loja = 12" and "LJ01-12", each code padded to two
                ' digits through the Double conversion.
                For Linha = 0 To Me.GridView5.DataRowCount - 1
                    If Me.GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & Me.GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            myNovovalor1 = Me.GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & myNovovalor1.ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & Me.GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            myNovovalor1 = Me.GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & myNovovalor1.ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty selection means no store was checked; the user is sent back to the store
            ' grid. Otherwise the parenthesis opened above is closed here.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The export tag is "DT", then the start date without slashes, then "a", then the end
            ' date without slashes.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' Removing the "C." alias gives a store filter for the uncorrelated subqueries. For
            ' example, "(C.Loja = 1 OR C.Loja = 12)" becomes "(Loja = 1 OR Loja = 12)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the "please wait" label and cursor repaint before the long query
            ' blocks the UI thread.
            Application.DoEvents()

            DataInicial = Formata_Data_Dados_ST(Me.txtDataInicio.Text, "-", False)
            DataFinal = Formata_Data_Dados_ST(Me.txtDataFim.Text, "-", False)

            ' The store condition goes to AjustaColunas only when the store panel is visible,
            ' which happens only under a multi-store licence.
            If Me.OutlookPanelLojas.Visible Then
                AjustaColunas(Me.GridControl1, Me.GridView2, " AND C.[Data Caixa] >= " & DataInicial & " AND C.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojaC, True)
            Else
                AjustaColunas(Me.GridControl1, Me.GridView2, " AND C.[Data Caixa] >= " & DataInicial & " AND C.[Data Caixa] <= " & DataFinal, True)
            End If

            ' Each optional key column added here follows a check box; the subqueries and GROUP BY
            ' below test the same boxes, so the grouping keys stay aligned.
            Sql = "SELECT C.[Data Caixa] 'Data Caixa',"

            If Me.chkLoja.Checked Then
                Sql = Sql & " C.Loja 'Loja',"
            End If

            If Me.ChkCaixa.Checked Then
                Sql = Sql & " C.[Nº Caixa] 'Caixa',"
            End If


            If Me.ChkPeriodo.Checked Then
                Sql = Sql & " C.[Período] 'Período',"
            End If

            If Me.ChkOperador.Checked Then
                Sql = Sql & " C.[Operador] 'Operador',"
            End If

            SelecaoTotal = "[Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLoja


            Dim ListaTipoPagamentos As String = String.Empty
            For Each ColBandInfo In GridView2.Columns
                ' Every GridView2 column that is not a fixed key or Total is treated as a payment
                ' type, and each becomes a correlated subquery summing [Valor Total] for the row's
                ' date plus whichever keys are enabled.
                If ColBandInfo.FieldName <> "Loja" And ColBandInfo.FieldName <> "Data Caixa" And ColBandInfo.FieldName <> "Total" And ColBandInfo.FieldName <> "Caixa" And ColBandInfo.FieldName <> "Período" And ColBandInfo.FieldName <> "Operador" Then
                    ListaTipoPagamentos = ListaTipoPagamentos & "(SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                    If Me.ChkCaixa.Checked Then
                        ListaTipoPagamentos = ListaTipoPagamentos & " AND [Nº Caixa] = C.[Nº Caixa]"
                    End If
                    If Me.ChkPeriodo.Checked Then
                        ListaTipoPagamentos = ListaTipoPagamentos & " AND [Período] = C.[Período]"
                    End If
                    If Me.ChkOperador.Checked Then
                        ListaTipoPagamentos = ListaTipoPagamentos & " AND [Operador] = C.[Operador]"
                    End If


                    ' With withdrawals deducted, the DINHEIRO column is cash minus SANGRIA
                    ' DINHEIRO, and ISNULL turns a missing withdrawal sum into 0. For example, 500
                    ' cash and 120 withdrawn gives 380; with no withdrawals it stays 500.
                    If ColBandInfo.FieldName = "DINHEIRO" And Me.chkSangria.Checked Then
                        ' With the store column on, the subquery correlates on the row's own
                        ' store. Otherwise it applies the whole store selection, so one row sums
                        ' all chosen stores.
                        If Me.chkLoja.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = '" & ColBandInfo.FieldName & "' AND Loja = C.Loja) - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                        Else
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = '" & ColBandInfo.FieldName & "' AND " & SelecaoLoja & ") - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                        End If
                        If Me.ChkCaixa.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Nº Caixa] = C.[Nº Caixa]"
                        End If
                        If Me.ChkPeriodo.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Período] = C.[Período]"
                        End If
                        If Me.ChkOperador.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Operador] = C.[Operador]"
                        End If

                        ' Each entry ends with its field name as alias and a trailing comma,
                        ' because the Total column is always appended after the list.
                        If Me.chkLoja.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja), 0) '" & ColBandInfo.FieldName & "',"
                        Else
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND " & SelecaoLoja & "), 0) '" & ColBandInfo.FieldName & "',"
                        End If
                    Else
                        If Me.chkLoja.Checked Then
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = '" & ColBandInfo.FieldName & "' AND Loja = C.Loja) '" & ColBandInfo.FieldName & "',"
                        Else
                            ListaTipoPagamentos = ListaTipoPagamentos & " AND [Tipo Pagamento] = '" & ColBandInfo.FieldName & "' AND " & SelecaoLoja & ") '" & ColBandInfo.FieldName & "',"
                        End If
                    End If
                End If
            Next
            Sql = Sql & ListaTipoPagamentos

            ' The Total column leaves out SANGRIA DINHEIRO, and also courtesy and signed-bill
            ' payments when those boxes are checked. It then subtracts withdrawals if chkSangria
            ' is on.
            Sql = Sql & "(SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"

            If Me.ChkCaixa.Checked Then
                Sql = Sql & " AND [Nº Caixa] = C.[Nº Caixa]"
            End If
            If Me.ChkPeriodo.Checked Then
                Sql = Sql & " AND [Período] = C.[Período]"
            End If
            If Me.ChkOperador.Checked Then
                Sql = Sql & " AND [Operador] = C.[Operador]"
            End If
            If Me.ChkCortesias.Checked Then
                Sql = Sql & " AND [Tipo Pagamento] <> 'CORTESIA'"
            End If
            If Me.chkAssinada.Checked Then
                Sql = Sql & " AND [Tipo Pagamento] <> 'ASSINADA'"
            End If

            If Me.chkLoja.Checked Then
                Sql = Sql & " AND [Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND Loja = C.Loja)"
            Else
                Sql = Sql & " AND [Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND " & SelecaoLoja & ")"
            End If

            If Me.chkSangria.Checked Then
                Sql = Sql & " - ISNULL((SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa]"
                If Me.ChkCaixa.Checked Then
                    Sql = Sql & " AND [Nº Caixa] = C.[Nº Caixa]"
                End If
                If Me.ChkPeriodo.Checked Then
                    Sql = Sql & " AND [Período] = C.[Período]"
                End If
                If Me.ChkOperador.Checked Then
                    Sql = Sql & " AND [Operador] = C.[Operador]"
                End If
                If Me.chkLoja.Checked Then
                    Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja), 0)"
                Else
                    Sql = Sql & " AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND " & SelecaoLoja & "), 0)"
                End If
            End If
            ' After the For Each loop, ColBandInfo still refers to the last column it visited, and
            ' that field name serves as the total's alias. If the view had no columns it would be
            ' Nothing, and the exception would go to the Catch.
            Sql = Sql & " '" & ColBandInfo.FieldName & "'"

            ' Each courtesy/signed exclusion ends in AND, so the date and store conditions that
            ' follow always complete the WHERE clause.
            Sql = Sql & " FROM Recebimentos C WHERE"
            If Me.ChkCortesias.Checked Then
                Sql = Sql & " [Tipo Pagamento] <> 'CORTESIA' AND"
            End If
            If Me.chkAssinada.Checked Then
                Sql = Sql & " [Tipo Pagamento] <> 'ASSINADA' AND"
            End If

            Sql = Sql & " C.[Data Caixa] >= " & DataInicial & " AND C.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojaC

            ' GROUP BY repeats exactly the optional key columns selected above; without them the
            ' SELECT list would not be valid.
            Sql = Sql & " GROUP BY C.[Data Caixa]"

            If Me.chkLoja.Checked Then
                Sql = Sql & ", C.Loja"
            End If
            If Me.ChkCaixa.Checked Then
                Sql = Sql & ", C.[Nº Caixa]"
            End If
            If Me.ChkPeriodo.Checked Then
                Sql = Sql & ", C.[Período]"
            End If
            If Me.ChkOperador.Checked Then
                Sql = Sql & " ,C.[Operador]"
            End If

            ' Sql is replaced with the stored-procedure call. Its arguments are the dates, the
            ' last column name, eight check-box flags via crtBooleano, the subquery list and the
            ' alias-free store filter. Single quotes in the list are doubled so it fits inside a
            ' SQL string literal.
            Sql = "EXEC [Proc_Rel_3_Faturamento] " & DataInicial & "," & DataFinal & ",'" & ColBandInfo.FieldName & "'," & crtBooleano(Me.chkLoja.Checked) & "," & crtBooleano(Me.ChkCaixa.Checked) & "," & crtBooleano(Me.ChkPeriodo.Checked) & "," & crtBooleano(Me.ChkOperador.Checked) & "," & crtBooleano(Me.ChkCortesias.Checked) & "," & crtBooleano(Me.chkAssinada.Checked) & "," & crtBooleano(Me.chkSangria.Checked) & ",'" & Replace(ListaTipoPagamentos, "'", "''") & "','" & SelecaoLoja & "'"

            ' The final command text is written to a local file before it is executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Sql)
            ' On a load failure Exit Try skips the success steps; Finally still restores the
            ' cursor and hides the label, and the function returns False.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl1, Sql, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' Zero rows is reported and focus returns to the start date. A non-empty result gets
            ' its columns auto-sized.
            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtDataInicio, False)
            Else
                Me.GridView2.BestFitColumns()
            End If
            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Try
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
    ''' Whenever the user groups the result grid, every group is expanded so no rows stay hidden.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Refuses an empty grid. Otherwise it previews GridControl1 in landscape with 5-unit margins
    ''' and a page-number footer, then disposes the printing objects after the preview dialog
    ''' closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim Resultado As Boolean = False

        Try
            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Dim PageHeader As DevExpress.XtraPrinting.PageHeaderFooter
            Dim PageFooter As DevExpress.XtraPrinting.PageFooterArea

            Link.Component = Me.GridControl1
            If Not Licenca_Multilojas Then
                TituloRelatorio = ArmazenaRelatorio
            Else
                ' Under multi-store the title gets the store list from the export label, so
                ' "LJ01-12" becomes " Loja:01-12".
                TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The marginal header is drawn by the shared FuncoesDados handler, and TituloRelatorio
            ' and Figura are set around this point for the print run.
            AddHandler Link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            PageFooter = New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are filled with the current page and the page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            PageHeader = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooter)
            Figura = Me.PictureBox1.Image
            Link.PageHeaderFooter = PageHeader
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 5
            Link.Margins.Right = 5
            Link.Landscape = True
            Link.PrintingSystem.ShowMarginsWarning = False
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()
            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return Resultado
    End Function

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself on the first paint, so focus moves to the start date only
            ' once and later repaints do not steal it.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            txtDataInicio.Focus()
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
    ''' Writes ArmazenaMarcado into every store row's Marcar cell, then flips the flag. The button
    ''' label therefore always names the next action: after marking all it reads "Desmarca Todas".
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim Linha As Integer
        Try
            For Linha = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(Linha, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
