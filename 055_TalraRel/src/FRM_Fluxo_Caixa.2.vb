' Runs a cash-flow report screen. On Load, PageLoad records the error context, clears the inputs,
' and fills the store and account selector grids; the store panel is hidden without a multi-store
' licence. Ticking stores rebuilds the per-store columns of GridView2 through MarcaDesmarca,
' AdicionaColunasLojas and RemoveColunasProvisorias. Ticking accounts re-totals txtSaldo through
' RecalculaLinhas. Printing and every export first check that GridView2 has rows. The methods
' share form-level state through MarcarTodos, InicioTela, SelecionouLojas and the report globals
' that ImprimeFluxo sets before building its document.
Imports DevExpress.XtraPrinting
Imports System.Math


Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region

    Private Sub ConditionsAdjustment()
        'adicionando formatação condicional

        Try
            Dim sfc1 As New DevExpress.XtraGrid.StyleFormatCondition

            ' The Less condition with value 0 matches only negative balances: a Saldo of -0.01 is
            ' coloured, but 0 is not. ApplyToRow paints the whole row instead of just the Saldo
            ' cell, and the two colours with the vertical mode form a top-to-bottom gradient.
            sfc1 = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, GridView2.Columns("Saldo"), 0, 0)
            sfc1.Appearance.BackColor = Color.Tomato
            sfc1.Appearance.BackColor2 = Color.IndianRed
            sfc1.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            sfc1.ApplyToRow = True
            GridView2.FormatConditions.Add(sfc1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step below finishes. The Load handler closes the form on False,
    ''' so any exception here keeps the screen from opening after the error is shown and logged.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim FlagTratado As Boolean = False
        ' The error context is set before the Try, so an error raised inside is reported under
        ' this routine, form name and program name.
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad1"

        Try
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Fluxo de caixa"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            ' Rotinas de exibição
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            CarregaContasRelatorios(GridControlContas)

            ' Clearing again after both selector grids are loaded makes the dates, the total and
            ' the focus the last state applied before the screen appears.
            LimpaCampos()
            ConditionsAdjustment()

            Me.Cursor = Cursors.Default

            FlagTratado = True
            ' InicioTela is only set after a full successful load. Until then
            ' RemoveColunasProvisorias returns at once.
            InicioTela = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return FlagTratado
    End Function

    Private Sub LimpaCampos()
        'limpa a tela
        Try

            ' Drops the previous report result, so a stale grid is not shown beside the reset
            ' dates.
            GridControl1.DataSource = Nothing

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' ToShortDateString is converted back into a Date, so both pickers hold today's date
            ' with the time cut to midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
            ' Shows a zero total with two decimals, using the current culture's decimal separator.
            txtSaldo.Text = FormatNumber(0, 2)


            txtDataInicio.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        'encerra a tela
        Try
            ' Answering No leaves the form open untouched. Only Yes reaches FechaTela.
            If MsgBox("Encerrar esta tela.", MsgBoxStyle.Information + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub

            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Resets the fields before closing the form.
    ''' </summary>
    Private Sub FechaTela()
        'fecha a tela
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Fluxo_Caixa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If PageLoad fails, the form closes and Exit Sub skips the DoEvents call.
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If

        ' Lets pending messages such as paints run, so the grids draw right after loading.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Whenever GridView2 is regrouped, every group is expanded, so grouped rows stay visible
        ' without manual expanding.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub GridViewLojas_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        GridViewLojas.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Builds a portrait document from GridControl1, then prints or previews it. It does nothing
    ''' beyond a message when GridView2 has no data rows.
    ''' </summary>
    Sub ImprimeFluxo(ByVal Impresso As Boolean, ByVal Titulo As String)
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64 + 0, UsarCLS.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            Dim Impressora As New PrintingSystem
            Dim Link As New PrintableComponentLink(Impressora)

            Link.Component = GridControl1

            ' The title, both date texts and the picture (Figura) are stored in shared fields
            ' before CreateDocument runs, so they are already set when the page-header handler
            ' attached below is raised.
            TituloRelatorio = Titulo

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler Link.CreatePageHeaderArea, New CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreatePageHeaderArea)

            Dim footer As PageFooterArea = New PageFooterArea
            ' XtraPrinting replaces the [Page #] and [Pages #] placeholders on each page, giving
            ' for example "Página 2 of 5".
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near

            ' The header slot is Nothing because the page header comes from the
            ' CreatePageHeaderArea handler instead.
            Dim PageHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image
            Link.PageHeaderFooter = PageHeaderFooter

            Link.Margins.Bottom = 70
            ' The top margin is much larger than the others to leave room for the header area. The
            ' bottom margin holds the page-number footer.
            Link.Margins.Top = 110

            Link.Margins.Left = 10
            Link.Margins.Right = 10

            Link.Landscape = False
            ' Hides the warning the printing system would give when the 10-unit side margins fall
            ' outside the printer's printable area.
            Link.PrintingSystem.ShowMarginsWarning = False
            Link.CreateDocument()

            ' Printing with a printer already chosen opens the print dialog. An empty printer
            ' choice, or Impresso False, opens the preview instead.
            If Impresso = True Then
                If ImpressoraEscolhida <> "" Then
                    Link.PrintDlg()
                Else
                    Link.ShowPreviewDialog()

                End If
            Else
                Link.ShowPreviewDialog()
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        ' Sits after the Try, so the cursor is restored even when an error was caught and shown.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FRM_Fluxo_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        Dim I As Integer

        For I = 0 To GridViewLojas.DataRowCount - 1
            GridViewLojas.SetRowCellValue(I, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False


            If OutlookPanelLojas.Visible Then
                AdicionaColunasLojas()
            End If

        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True

            If OutlookPanelLojas.Visible Then
                AdicionaColunasLojas()
            End If
        End If
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", 64 + 0, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The Excel export takes GridControl1, while the TXT and HTML exports below take
            ' GridView2. All three offer the same default folder and a file name based on
            ' RelatoriosVendaProdutos.
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64 + 0, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64 + 0, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AdicionaColunasLojas()
    End Sub

    ''' <summary>
    ''' Adds the "Sugestão" column at position Indice. Editar sets both AllowEdit and ReadOnly, so
    ''' passing False gives a locked column, which is how AdicionaColunasLojas calls it.
    ''' </summary>
    Sub AdicionaColunaSugestao(ByVal Indice As Integer, ByVal Editar As Boolean)
        Dim NewColumn As DevExpress.XtraGrid.Columns.GridColumn

        NewColumn = GridView2.Columns.Add
        NewColumn.FieldName = "Sugestão"
        NewColumn.Name = "Sugestão"
        NewColumn.Caption = "Sugestão"

        NewColumn.AppearanceCell.Options.UseTextOptions = True
        NewColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        NewColumn.AppearanceHeader.Options.UseTextOptions = True
        NewColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        NewColumn.AppearanceHeader.Options.UseTextOptions = True
        ' This Near setting overrides the Far alignment two lines above, so the header text is
        ' left-aligned and wraps, while the cells stay right-aligned.
        NewColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        NewColumn.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        NewColumn.OptionsColumn.AllowIncrementalSearch = False

        If Not OutlookPanelLojas.Visible Then
            NewColumn.OptionsColumn.ReadOnly = False
        Else
            NewColumn.OptionsColumn.ReadOnly = False
        End If

        NewColumn.AppearanceCell.Font = New Font("Arial", 6.75)
        NewColumn.AppearanceCell.Options.UseFont = True

        NewColumn.AppearanceCell.Options.UseTextOptions = True
        NewColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

        NewColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        NewColumn.OptionsColumn.AllowMove = True
        NewColumn.OptionsColumn.AllowEdit = Editar
        If Editar = True Then
            NewColumn.OptionsColumn.ReadOnly = False
        Else
            NewColumn.OptionsColumn.ReadOnly = True
        End If
        ' Numeric cells use the EditaCalculadora repository editor.
        NewColumn.ColumnEdit = EditaCalculadora
        NewColumn.Visible = True
        NewColumn.Width = 45
        NewColumn.VisibleIndex = Indice
    End Sub

    '######################################################################################
    '########## REMOVE COLUNAS PROVISÓRIAS ################################################
    '###################################################################################################
    '###################################################################################################
    Sub RemoveColunasProvisorias()
        Dim I As Integer

        ' Does nothing before PageLoad has set InicioTela.
        If Not InicioTela Then Exit Sub


        ' Checks every store row, ticked or not, and removes the matching "Loja"+code column only
        ' if it exists. Stores without a column are skipped, and an error on one row is shown
        ' without stopping the loop.
        For I = 0 To GridViewLojas.DataRowCount - 1
            Try
                If GridView2.Columns("Loja" & GridViewLojas.GetRowCellDisplayText(I, "Código Loja")) IsNot Nothing Then GridView2.Columns.Remove(GridView2.Columns("Loja" & GridViewLojas.GetRowCellDisplayText(I, "Código Loja")))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next

        If OutlookPanelLojas.Visible Then
            Try
                ' "Sugestão" is removed only when the store panel is visible. An error raised by
                ' the removal is swallowed.
                GridView2.Columns.Remove(GridView2.Columns("Sugestão"))
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the dynamic columns from scratch. It first removes the old ones, then adds one
    ''' column per ticked store and finally "Sugestão".
    ''' </summary>
    Sub AdicionaColunasLojas()
        Dim I As Integer
        Dim NewColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim ContColunas As Integer = 0
        Dim ContC As Integer

        RemoveColunasProvisorias()

        ContC = 1
        For I = 0 To GridViewLojas.DataRowCount - 1
            ' A store counts as ticked when the display text of its Marcar checkbox cell reads
            ' "Checked".
            If GridViewLojas.GetRowCellDisplayText(I, "Marcar") = "Checked" Then

                NewColumn = GridView2.Columns.Add
                ' The "Loja"+code name is the same key RemoveColunasProvisorias looks up, so the
                ' next rebuild can find and remove this column.
                NewColumn.FieldName = "Loja" & GridViewLojas.GetRowCellDisplayText(I, "Código Loja")
                NewColumn.Name = "Loja" & GridViewLojas.GetRowCellDisplayText(I, "Código Loja")
                NewColumn.Caption = GridViewLojas.GetRowCellDisplayText(I, "Código Loja")

                NewColumn.AppearanceCell.Options.UseTextOptions = True
                NewColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                NewColumn.AppearanceHeader.Options.UseTextOptions = True
                NewColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                NewColumn.AppearanceCell.Font = New Font("Arial", 6.75)
                NewColumn.AppearanceCell.Options.UseFont = True

                NewColumn.AppearanceCell.Options.UseTextOptions = True

                NewColumn.AppearanceHeader.Options.UseTextOptions = True
                NewColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                NewColumn.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

                NewColumn.OptionsColumn.ReadOnly = True

                NewColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

                NewColumn.OptionsColumn.AllowIncrementalSearch = False

                NewColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                NewColumn.OptionsColumn.AllowMove = True
                NewColumn.OptionsColumn.AllowEdit = True

                ' This later assignment replaces the ReadOnly True set above, leaving store
                ' columns editable.
                NewColumn.OptionsColumn.ReadOnly = False

                NewColumn.ColumnEdit = EditaCalculadora
                NewColumn.Visible = True
                NewColumn.Width = 45
                ' ContC starts at 1, so ticked stores take visible positions 2, 3 and so on. With
                ' two ticked stores ContC ends at 3, and "Sugestão" is placed at 1 + 3 = 4, right
                ' after them.
                NewColumn.VisibleIndex = 1 + ContC
                ContC = ContC + 1
            End If
        Next

        AdicionaColunaSugestao(1 + ContC, False)

        ' SelecionouLojas records that the columns have been built from the store selection.
        SelecionouLojas = True
    End Sub

#Region " COLOCAR CONTAS NOS GRIDS "

    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Sub AtualizaDatasetFornecedores()
        Dim AdicionaComboFornecedores As Boolean

        Try
            ' Recreates the supplier dataset and an empty two-column table each call, discarding
            ' rows added earlier.
            DataSet_Fornecedores = New System.Data.DataSet()
            DataTable_Fornecedores = New System.Data.DataTable()
            Dim dt_C1 As New DataColumn()
            Dim dt_C2 As New DataColumn()

            DataSet_Fornecedores.Tables.Clear()

            DataTable_Fornecedores.TableName = "Tabela"

            dt_C1.ColumnName = "Código Fornecedor"

            DataTable_Fornecedores.Columns.Add(dt_C1)

            dt_C2.ColumnName = "Fornecedor"

            DataTable_Fornecedores.Columns.Add(dt_C2)

        Catch ex As Exception

        End Try

        AdicionaComboFornecedores = False
        If AdicionaComboFornecedores = True Then

            DataSet_Fornecedores.Tables.Add(DataTable_Fornecedores)

            RepositoryItemLookUpEdit1.DataSource = DataSet_Fornecedores.Tables(0)

            RepositoryItemLookUpEdit1.ValueMember = "Código Fornecedor"
            RepositoryItemLookUpEdit1.DisplayMember = "Fornecedor"
        Else
            RepositoryItemLookUpEdit1.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Appends one supplier row to DataTable_Fornecedores. AtualizaDatasetFornecedores must have
    ''' created the table first; otherwise the error is shown, logged, and False is returned.
    ''' </summary>
    Function AdicionaFornecedor(ByVal CodigoFornecedor As String, ByVal NomeFornecedor As String) As Boolean
        Dim FlagTratado As Boolean

        FlagTratado = False
        ' Extends the current error-context text with this routine's name instead of replacing it.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_AdicionaFornecedor"

        Try
            '##### INSERE FORNECEDORES NO GRID #################################################################################

            ItemDataRow = DataTable_Fornecedores.NewRow()

            ItemDataRow("Código Fornecedor") = CodigoFornecedor
            ItemDataRow("Fornecedor") = NomeFornecedor

            DataTable_Fornecedores.Rows.Add(ItemDataRow)

            FlagTratado = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return FlagTratado
    End Function

    ''' <summary>
    ''' Sums Saldo over the ticked account rows. For example, ticked rows of 100 and -30 with an
    ''' unticked 50 give 70, shown with two decimals. With no rows it returns early and leaves
    ''' txtSaldo unchanged. An error such as a non-numeric Saldo is swallowed and also leaves the
    ''' previous total.
    ''' </summary>
    Sub RecalculaLinhas()
        Dim Total As Decimal
        Dim ContLinhas As Integer

        If GridViewContas.DataRowCount = 0 Then Exit Sub
        UsarCLS.RotinaErro = "RecalculaLinhas"

        Try
            Total = 0

            For ContLinhas = 0 To GridViewContas.DataRowCount - 1
                If GridViewContas.GetRowCellDisplayText(ContLinhas, "Marcar") = "Checked" Then
                    ' GetRowCellValue returns an Object, so the addition relies on late-bound
                    ' conversion to Decimal.
                    Total = Total + GridViewContas.GetRowCellValue(ContLinhas, "Saldo")
                End If
            Next

            txtSaldo.Text = FormatNumber(Total, 2)
        Catch ex As Exception

        Finally
        End Try

    End Sub

    Sub AtualizaTotaisGrade()
        ' Recomputes the row-group and footer summaries of GridView2.
        GridView2.UpdateSummary()
        GridView2.UpdateGroupSummary()
        GridView2.UpdateTotalSummary()
    End Sub

    Private Sub GridViewContas_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub GridViewContas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub RepositoryItemCheckEdit1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub RepositoryItemCheckEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub GridControlContas_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GridViewContas_RowCellDefaultAlignment(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs)


    End Sub

    Private Sub GridControlContas_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlContas.Click

    End Sub

    ''' <summary>
    ''' This is the RowUpdated handler wired to GridViewContas: committing a row edit, such as
    ''' ticking Marcar, refreshes the total.
    ''' </summary>
    Private Sub GridViewContas_RowUpdated1(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewContas.RowUpdated
        RecalculaLinhas()
    End Sub

    ''' <summary>
    ''' StiButton2 recalculates the ticked-accounts total on demand.
    ''' </summary>
    Private Sub StiButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        RecalculaLinhas()
    End Sub

#End Region

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub
End Class
