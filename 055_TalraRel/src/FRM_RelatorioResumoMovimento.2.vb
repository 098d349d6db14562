' A DevExpress form that builds and prints a "Resumo de Movimento" summary. Loading resets both
' dates to today, fills the store grid when the multi-store license is on, selects the first
' period and sets every store's check mark. A filter click validates the dates and builds store
' and period SQL fragments into shared fields. It then recreates the result table, appends rows
' through the Adiciona* routines and binds the table to GridControl2. Printing previews that grid
' with a custom header, and the Chk handlers rebuild GridView2's columns from the payment types
' found in Recebimentos.
Imports DevExpress.XtraPrinting

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad returns False, the form closes before it is shown. Any exception in this handler
    ''' is discarded.
    ''' </summary>
    Private Sub FRM_RelatorioResumoMovimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            ' Processes pending window messages so the form can repaint after the initialization
            ' work.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False unless every step reaches Return True. On an exception the error is shown
    ''' through MontaMsgErro and logged through MontaInsertErro, and the Load handler then closes
    ''' the form. The three UsarCLS error fields are set first so that any report carries the
    ''' routine, form and program names.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Resumo de Movimento"
            UsarCLS.ExeProgramaErro = "SelleRio.net"

            LimpaCampos()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The date fields stay disabled while the store list loads and are re-enabled once it
            ' finishes.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            'carrega a lista de lojas se for multiloja
            If Licenca_Multilojas = True Then
                ' The store grid filled here is the one whose "Marcar" and "Código Loja" cells
                ' ClickFiltro reads to build the store filter.
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ' With a single store the panel is hidden, and ClickFiltro filters on
                ' UsarCLS.ConfigLoja instead.
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            'seleciona o 'Todos'
            Try
                cbPeriodo.SelectedIndex = 0
            Catch ex As Exception
            End Try

            MarcaDesmarca()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            Return True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates a new DataSet and a new table "Tabela" with six columns of the default DataColumn
    ''' type, String. A new table is built on every filter so that earlier results are not kept. It
    ''' also avoids the exception DataSet.Tables.Add raises for a table that already belongs to
    ''' another DataSet.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False
        UsarCLS.RotinaErro = "PreparaDataset"
        Try
            Dim Tipo_DataColumn As DataColumn
            Dim Descricao_DataColumn As DataColumn
            Dim Homem_DataColumn As DataColumn
            Dim Mulher_DataColumn As DataColumn
            Dim Total_DataColumn As DataColumn
            Dim Valor_DataColumn As DataColumn

            DS_Resumo = New DataSet
            DS_Resumo.Tables.Clear()

            DataTable_Resumo = New DataTable("Tabela")

            Tipo_DataColumn = New DataColumn
            Tipo_DataColumn.ColumnName = "Tipo"
            DataTable_Resumo.Columns.Add(Tipo_DataColumn)

            Descricao_DataColumn = New DataColumn
            Descricao_DataColumn.ColumnName = "Descrição"
            DataTable_Resumo.Columns.Add(Descricao_DataColumn)

            Homem_DataColumn = New DataColumn
            Homem_DataColumn.ColumnName = "Homem"
            DataTable_Resumo.Columns.Add(Homem_DataColumn)

            Mulher_DataColumn = New DataColumn
            Mulher_DataColumn.ColumnName = "Mulher"
            DataTable_Resumo.Columns.Add(Mulher_DataColumn)

            Total_DataColumn = New DataColumn
            Total_DataColumn.ColumnName = "Total"
            DataTable_Resumo.Columns.Add(Total_DataColumn)

            Valor_DataColumn = New DataColumn
            Valor_DataColumn.ColumnName = "Valor"
            DataTable_Resumo.Columns.Add(Valor_DataColumn)

            Return True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string converts back to a Date, so the time part is dropped and both
            ' fields hold today at midnight.
            txtDataInicio.DateTime = Date.Now.ToShortDateString
            txtDataFim.DateTime = Date.Now.ToShortDateString

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through FechaTela. Handled stays False, so the key is not marked as
    ''' consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call ClickFiltro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after grouping changes, so store rows are not hidden inside collapsed
    ''' groups.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False with a message when GridView2 has no data rows. Otherwise it sets the shared
    ''' title, date and image fields, builds a modal print preview of GridControl2 and disposes the
    ''' link afterwards. The Finally block restores the cursor on every path, including the early
    ''' exit.
    ''' </summary>
    Private Function PrintResumoMovimento() As Boolean
        PrintResumoMovimento = False
        UsarCLS.RotinaErro = "PrintResumoMovimento"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Each call uses its own PrintingSystem, which is disposed once the preview closes.
            Dim Link As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem)
            Link.Component = GridControl2
            TituloRelatorio = "Resumo de Movimento"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The header handler runs during CreateDocument, so the title, dates and Figura must
            ' be assigned before that call.
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pfHeaderArea As PageFooterArea = New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders replaced by the current page
            ' number and the page count.
            pfHeaderArea.Content.Add("Página [Page #] of [Pages #]")
            pfHeaderArea.LineAlignment = BrickAlignment.Near
            ' The header argument is Nothing, so only the page-number footer comes from this
            ' object. The page header is drawn by the handler attached above.
            Dim pfooter As PageHeaderFooter = New PageHeaderFooter(Nothing, pfHeaderArea)
            Figura = PictureBox1.Image
            Link.PageHeaderFooter = pfooter
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Margins.Left = 10
            Link.Margins.Right = 10
            Link.Landscape = False
            Link.CreateDocument()
            ' ShowPreviewDialog is modal and returns only when the preview closes, so the disposal
            ' below runs after the user is done with the document.
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioResumoMovimento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioResumoMovimento_Paint
            ' Set in Paint rather than Load because a control cannot take focus before its form is
            ' visible.
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The caption always names the next action. When the grid has no rows the loop is skipped, and
    ''' only the flag and the caption change.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView2's columns, then moves focus to the filter button.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AjustaColunas(GridControl2, GridView2)
            btFiltrar.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the view's columns, detaches the data source and reads the distinct [Tipo Pagamento]
    ''' values from Recebimentos. It then lays out a hidden DATA column, one summed numeric column
    ''' per payment type and a final TOTAL column. The parameters are late-bound Objects.
    ''' BeginUpdate is paired with EndUpdate in Finally, so the grid resumes redrawing even when the
    ''' query or a column step fails.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object)
        Try
            View.columns.Clear()
            Controle.BeginUpdate()
            Controle.datasource = Nothing

            'pega todos os tipos de pagamento
            Dim ds_tipos As DataSet
            ds_tipos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Select distinct([Tipo Pagamento]) from Recebimentos", UsarCLS.TemWEB)

            ' Grouping is cleared so that no group refers to a column being removed.
            GridView2.ClearGrouping()

            Dim ColumnAtual As DevExpress.XtraGrid.Columns.GridColumn
            Dim i As Integer

            ColumnAtual = View.columns.Add
            ColumnAtual.FieldName = "DATA"
            ColumnAtual.Name = "ColDATA"
            ColumnAtual.Caption = "DATA"
            ColumnAtual.AppearanceCell.Options.UseTextOptions = True
            ColumnAtual.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ColumnAtual.AppearanceHeader.Options.UseTextOptions = True
            ColumnAtual.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ColumnAtual.OptionsColumn.ReadOnly = True
            ' The format "d" shows DATA as a short date.
            ColumnAtual.DisplayFormat.FormatString = "d"
            ColumnAtual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            ColumnAtual.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            ColumnAtual.OptionsColumn.AllowMove = True
            ColumnAtual.Visible = False
            ColumnAtual.Width = 150

            ' Adds one column per payment type, using the type text as both field name and
            ' caption. For example, the type "Dinheiro" gives FieldName "Dinheiro" and Name
            ' "ColDinheiro", with a footer sum shown as n2. An empty result leaves only DATA and
            ' TOTAL.
            For i = 0 To ds_tipos.Tables(0).Rows.Count - 1
                ColumnAtual = View.columns.Add
                ' A NULL payment type cannot convert to String, so it raises an error that is
                ' reported in Catch, and the columns added so far remain.
                ColumnAtual.FieldName = ds_tipos.Tables(0).Rows(i).Item(0)
                ColumnAtual.Name = "Col" & ds_tipos.Tables(0).Rows(i).Item(0)
                ColumnAtual.Caption = ColumnAtual.FieldName
                ColumnAtual.AppearanceCell.Options.UseTextOptions = True
                ColumnAtual.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                ColumnAtual.AppearanceHeader.Options.UseTextOptions = True
                ColumnAtual.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                ColumnAtual.OptionsColumn.ReadOnly = True
                ColumnAtual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ColumnAtual.DisplayFormat.FormatString = "{0:n2}"
                ColumnAtual.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                ColumnAtual.OptionsColumn.AllowMove = True
                ColumnAtual.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                ColumnAtual.SummaryItem.DisplayFormat = "{0:n2}"
                ColumnAtual.Visible = True
                ColumnAtual.Width = 150
            Next


            ' TOTAL is always added last, after every payment-type column.
            ColumnAtual = View.columns.Add
            ColumnAtual.FieldName = "TOTAL"
            ColumnAtual.Name = "Col" & ColumnAtual.FieldName
            ColumnAtual.Caption = ColumnAtual.FieldName
            ColumnAtual.AppearanceCell.Options.UseTextOptions = True
            ColumnAtual.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ColumnAtual.AppearanceHeader.Options.UseTextOptions = True
            ColumnAtual.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ColumnAtual.OptionsColumn.ReadOnly = True
            ColumnAtual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ColumnAtual.DisplayFormat.FormatString = "{0:n2}"
            ColumnAtual.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            ColumnAtual.OptionsColumn.AllowMove = True
            ColumnAtual.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ColumnAtual.SummaryItem.DisplayFormat = "{0:n2}"
            ColumnAtual.Visible = True
            ColumnAtual.Width = 150

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Controle.EndUpdate()
        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkPeriodo_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception
        End Try
    End Sub

    Private Function ClickFiltro() As Boolean
        ' The button stays disabled while the method runs and is re-enabled in Finally on every
        ' path, including the early exits.
        btFiltrar.Enabled = False
        ClickFiltro = False
        UsarCLS.RotinaErro = "ClickFiltro"
        Try
            ' When the period is invalid, LimpaeFoco goes back to the start date and the method
            ' returns False.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLojas = ""
            SelecaoLojasC = ""

            ' The table is recreated before any row routine runs, so the rows from the previous
            ' filter are discarded.
            PreparaDataset()

            If Licenca_Multilojas = True Then
                Dim Linha As Integer
                For Linha = 0 To GridView5.DataRowCount - 1
                    ' A checked box shows the display text "Checked". Checked stores are joined
                    ' with OR; for example, stores 1 and 3 give "(R.Loja =1 or R.Loja =3".
                    If GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(R.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or R.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(R.Loja =" & UsarCLS.ConfigLoja
            End If

            ' Maps the combo index to a fragment on the Período column. Index 0 and any
            ' out-of-range index add no restriction.
            Select Case cbPeriodo.SelectedIndex
                Case 0 : PeriodoEscolhido = ""
                Case 1 : PeriodoEscolhido = " AND Período = 1 "
                Case 2 : PeriodoEscolhido = " AND Período = 2 "
                Case 3 : PeriodoEscolhido = " AND Período = 3 "
                Case Else : PeriodoEscolhido = ""
            End Select

            ' With no store checked, the user is told to choose one, the store grid gets focus and
            ' the method returns False.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja!", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis opened by the first term, so the whole OR chain forms one
            ' group.
            SelecaoLojasC = SelecaoLojasC & ")"

            DataInicial = Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFinal = Formata_Data_Dados_ST(txtDataFim.Text)

            GridControl2.DataSource = Nothing

            ' The same filter without the "R." alias prefix, for example "(Loja =1 or Loja =3)".
            ' Replace removes every occurrence of "R." in the string.
            SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

            lblAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor appear before the row routines run.
            System.Windows.Forms.Application.DoEvents()

            ' Rows are appended in the order of these calls, so the first row is the "0.PERIODO"
            ' row.
            AdicionarPeriodoDS()
            AdicionarIngressosDS()
            AdicionaTicketMedioDS()
            AdicionaFaturamentoDS()
            AdicionaProdutosGrupoDS()
            'se for padrao CIB traz os produtos CIB no relatorio
            If UsarCLS.Config_Geral_CIB = False Then
                AdicionaProdutosFornecedorDS()
            Else
                AdicionaProdutosCIBDS()
                AdicionaProdutosDorvotroDS()
            End If
            AdicionaProdutosSetorDS()
            Try
                ' Any exception from adding or binding the table is discarded, and the method
                ' still reaches Return True.
                DS_Resumo.Tables.Add(DataTable_Resumo)
                GridControl2.DataSource = DS_Resumo.Tables(0)
            Catch ex As Exception
            End Try

            Return True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            btFiltrar.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Keeps the result groups expanded after every grouping change.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row with Tipo "0.PERIODO" and the description for the selected period, leaving
    ''' Homem, Mulher, Total and Valor unset. Returns False only when the append fails.
    ''' </summary>
    Private Function AdicionarPeriodo() As Boolean
        AdicionarPeriodo = False
        UsarCLS.RotinaErro = "AdicionarPeriodo"
        Try

            LinhaDataRow = DataTable_Resumo.NewRow
            LinhaDataRow.Item("Tipo") = "0.PERIODO"
            Select Case cbPeriodo.SelectedIndex
                Case 0 : LinhaDataRow.Item("Descrição") = "0 - TODOS"
                Case 1 : LinhaDataRow.Item("Descrição") = "1 - MANHA"
                Case 2 : LinhaDataRow.Item("Descrição") = "2 - TARDE"
                Case 3 : LinhaDataRow.Item("Descrição") = "3 - NOITE"
                Case Else : LinhaDataRow.Item("Descrição") = "0 - TODOS"
            End Select
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            Return True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Produces the same period row as AdicionarPeriodo; ClickFiltro calls it first.
    ''' </summary>
    Private Function AdicionarPeriodoDS() As Boolean
        AdicionarPeriodoDS = False
        UsarCLS.RotinaErro = "AdicionarPeriodoDS"
        Try

            ' NewRow gives a row with the table's schema, but the row joins the table only at
            ' Rows.Add. LinhaDataRow is a shared field that is reused for every row appended.
            LinhaDataRow = DataTable_Resumo.NewRow
            LinhaDataRow.Item("Tipo") = "0.PERIODO"
            Select Case cbPeriodo.SelectedIndex
                Case 0 : LinhaDataRow.Item("Descrição") = "0 - TODOS"
                Case 1 : LinhaDataRow.Item("Descrição") = "1 - MANHA"
                Case 2 : LinhaDataRow.Item("Descrição") = "2 - TARDE"
                Case 3 : LinhaDataRow.Item("Descrição") = "3 - NOITE"
                Case Else : LinhaDataRow.Item("Descrição") = "0 - TODOS"
            End Select
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            Return True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        End Try

    End Function

End Class
