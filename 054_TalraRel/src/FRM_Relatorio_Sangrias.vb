''' <summary>
''' Lists the rows returned by the stored procedure Proc_Rel_32_Sangrias for a date range and a set
''' of stores, shows them in GridControl1/GridView2, and prints or exports them. A filter run
''' (btFiltrar, then CarregaRelatorio) builds a store filter, either from the rows ticked in
''' GridView5's "Marcar" column or from the configured store when there is no multi-store licence.
''' It then rebuilds the result columns through AjustaColunas and loads the grid. Each run also
''' stores the dates and the store list in form fields, which printing and the three exports later
''' use to build titles and file names. Ticking ChkCaixa, ChkPeriodo or ChkOperador rebuilds the
''' columns and empties the grid, so a filter must run again before printing or exporting.
''' </summary>
Public Class FRM_Relatorio_Sangrias

    ' Inclusão do campo Cidade e UF na grid de Seleção de Lojas

    Private ExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store filter with the "C." alias, rebuilt on each run, for example "(C.[Loja] = 3 OR
    ''' C.[Loja] = 7)" when stores 3 and 7 are ticked.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    ''' <summary>
    ''' Same filter as SelecaoLojasC with every "C." removed, for example "([Loja] = 3 OR [Loja] =
    ''' 7)"; this is the text sent to the procedure.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Date part of the export file names, set only by CarregaRelatorio.
    ''' </summary>
    Dim ExportaData As String
    ''' <summary>
    ''' Store part of the export file names and of the printed title, set only by CarregaRelatorio.
    ''' </summary>
    Dim ExportaLoja As String
    ''' <summary>
    ''' Start and end date text of the last run; ImprimeRelatorio prints these, so later edits to
    ''' the date boxes don't change the printed period.
    ''' </summary>
    Dim DataInicioFiltro As String
    Dim DataFimFiltro As String

    ''' <summary>
    ''' Registers the skin assembly before any setup, then closes the form when FrmLoad fails; any
    ''' other exception is swallowed and the form stays open.
    ''' </summary>
    Private Sub FRM_RelatorioDescontos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' FrmLoad returns False only when it caught an exception, and it has already shown the
            ' message by then.
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            FuncoesDados.FrmEvento()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sets both dates to today and then sets up the store panel according to the licence; returns
    ''' True on success.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            FrmErase()
            Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the store list loads and are re-enabled at the
            ' end; on an exception they stay disabled, but Load then closes the form.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence, the store panel is hidden and select-all is
            ' disabled; CarregaRelatorio then filters on the configured store alone and ignores
            ' GridView5.
            If FuncoesDados.Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = False
            Else
                OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                FuncoesDados.CarregaLojasRelatorios(gcLoja)
                FuncoesDados.ToNaLoja(GridView5)
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Puts today's date in both editors; errors are ignored. It runs on load and again just before
    ''' the form closes.
    ''' </summary>
    Private Sub FrmErase()

        Try

            txtDataInicio.DateTime = CDate(FuncoesDados.CDate2(CStr(Now)))
            txtDataFim.DateTime = CDate(FuncoesDados.CDate2(CStr(Now)))

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Validates the period and store choice, records the run's dates and names, rebuilds the
    ''' columns and loads the grid from the procedure. Returns True once the load succeeds, even
    ''' with zero rows; returns False for an invalid period, no ticked store, a failed load or an
    ''' exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        Try

            Dim sSQL As String

            Try

                ' An invalid period moves focus to the start date and returns False before any
                ' filter state changes.
                If (FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False) Then
                    FuncoesDados.LimpaeFoco(txtDataInicio, False)
                    Exit Function
                End If

                ' Both filters are reset so that stores ticked on an earlier run don't carry over.
                SelecaoLojas = FuncoesDados.Nullo
                SelecaoLojasC = FuncoesDados.Nullo

                sSQL = String.Empty

                Dim I As Integer

                If FuncoesDados.Licenca_Multilojas = False Then
                    SelecaoLojasC = "(C.[Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                Else
                    ' Only data rows are walked, and each row whose "Marcar" cell is True adds its
                    ' "Código Loja" display text to the filter.
                    For I = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellValue(I, "Marcar") = True Then
                            If SelecaoLojasC = "" Then
                                ' The first ticked store opens the parenthesis and each later one
                                ' appends an OR, so stores 3 and 7 give "(C.[Loja] = 3 OR C.[Loja]
                                ' = 7"; the closing parenthesis is added at 125.
                                SelecaoLojasC = "(C.[Loja] = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " OR C.[Loja] = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            End If
                        End If
                    Next
                End If

                ' When nothing is ticked, the loading label is hidden, the user is warned, focus
                ' goes to the store grid and the method returns False.
                If Trim(SelecaoLojasC) = "" Then
                    lblAguarde.Visible = False
                    MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(gcLoja, False)
                    Exit Function
                End If

                SelecaoLojasC = SelecaoLojasC & ")"
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

                ' The shared report dates come from the editors here; ImprimeRelatorio sets them
                ' again from DataInicioFiltro/DataFimFiltro before printing.
                FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
                FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
                DataInicioFiltro = txtDataInicio.Text
                DataFimFiltro = txtDataFim.Text

                ' Slashes are removed from both dates, so start text "1/2/3" and end text "4/5/6"
                ' give "DT123a456".
                ExportaData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
                ' Traced for two stores: "(C.[Loja] = 3 OR C.[Loja] = 7)" loses "C.[Loja] = ",
                ' then "(", then ")", giving "3 OR 7"; " OR " becomes "-" and the prefix makes
                ' "LJ3-7".
                ExportaLoja = "LJ" & Replace(Replace(Replace(Replace(SelecaoLojasC, "C.[Loja] = ", ""), "(", ""), ")", ""), " OR ", "-")

                lblAguarde.Visible = True
                ' Rebuilds the columns for the current check boxes and drops any earlier rows
                ' before the new load, so the grid never shows old rows under new columns.
                AjustaColunas(GridControl1, GridView2)

                FuncoesDados.FrmEvento()

                sSQL = sSQL & "SELECT "
                sSQL = sSQL & "    [Automatico], "
                sSQL = sSQL & "    [Data Caixa] as [Data], "
                sSQL = sSQL & "    [Nº Cupom], "
                sSQL = sSQL & "    [Valor Total] as [Valor Total], "
                sSQL = sSQL & "    [Credor], "
                If ChkCaixa.Checked Then sSQL = sSQL & "[Nº Caixa] as [CX], "
                If ChkPeriodo.Checked Then sSQL = sSQL & "[Período] as [Período], "
                If ChkOperador.Checked Then sSQL = sSQL & "[Operador] as [Operador], "
                sSQL = sSQL & "    [Loja] "
                sSQL = sSQL & "FROM "
                sSQL = sSQL & "    [Caixa] "
                sSQL = sSQL & "WHERE "
                sSQL = sSQL & "    [Sangria] = 1 AND [Data Caixa] >= " & FuncoesDados.crtData(txtDataInicio.Text) & " AND [Data Caixa] <= " & FuncoesDados.crtData(txtDataFim.Text) & " AND " & Me.SelecaoLojas

                ' This is the command that is sent. It passes the two dates, then the Caixa,
                ' Periodo and Operador flags in that order, then SelecaoLojas as a quoted string
                ' with each single quote doubled. The result must use the field names bound in
                ' AjustaColunas (Loja, Data, Automatico, Nº Cupom, Credor, Valor Total, CX,
                ' Período, Operador).
                sSQL = "EXEC [Proc_Rel_32_Sangrias] " & FuncoesDados.crtData(txtDataInicio.Text) & "," & FuncoesDados.crtData(txtDataFim.Text) & "," & FuncoesDados.crtBooleano(ChkCaixa.Checked) & "," & FuncoesDados.crtBooleano(ChkPeriodo.Checked) & "," & FuncoesDados.crtBooleano(ChkOperador.Checked) & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

                ' When the load fails, the loading label is hidden and the method returns False;
                ' the export names and run dates keep the values already set above.
                If FuncoesDados.GridLoadModulo(FuncoesDados.ConexaoFuncoesDados, GridControl1, sSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                    lblAguarde.Visible = False
                    Exit Function
                End If

                Cursor = Cursors.Default
                lblAguarde.Visible = True

                ' An empty result only warns the user and refocuses the start date; the method
                ' still returns True.
                If GridView2.DataRowCount = 0 Then
                    MsgBox("Nenhum registro foi encontrado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDataInicio, False)
                End If

                lblAguarde.Visible = False
                FuncoesDados.FrmEvento()

                Return True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through FrmClose; any other key passes through untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets both dates to today before closing the form; errors are swallowed.
    ''' </summary>
    Private Sub FrmClose()

        Try

            FrmErase()
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each time the result grouping changes, for example after the Group() calls in AjustaColunas,
    ''' every group is expanded so the rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs the filter; its Boolean result is not used because CarregaRelatorio shows its own
    ''' messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            CarregaRelatorio()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the store list fully expanded after each grouping; ExpandeLoja is not updated here.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping

        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Prints the loaded grid through a landscape preview with a title, the run's dates and a page
    ''' footer; returns False when the grid is empty or an error occurs.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean

        ImprimeRelatorio = False

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' With the multi-store licence, the stores are added to the title: "LJ3-7" becomes "
            ' Loja:3 - 7", giving "Listagem de Sangrias Loja:3 - 7".
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.TituloRelatorio = "Listagem de Sangrias" & Replace(Replace(ExportaLoja, "LJ", " Loja:"), "-", " - ")
            Else
                FuncoesDados.TituloRelatorio = "Listagem de Sangrias"
            End If

            Cursor.Current = Cursors.WaitCursor

            ' A new PrintingSystem is created for each print and disposed together with the link
            ' once the preview closes.
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Link.Component = GridControl1
            ' The printed dates come from the last filter run, not from the editors' current text.
            FuncoesDados.arzDataUmRelatorio = DataInicioFiltro
            FuncoesDados.arzDataDoisRelatorio = DataFimFiltro

            ' The header handler runs while CreateDocument builds the pages, so the dates and
            ' Figura are assigned before that call.
            AddHandler Link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim ftrPages As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are the printing library's placeholders, filled in with the
            ' current page number and the page count.
            ftrPages.Content.Add("Página [Page #] of [Pages #]")
            ftrPages.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim myPageFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, ftrPages)
            FuncoesDados.Figura = PictureBox1.Image

            Dim PageHeaderFooter As DevExpress.XtraPrinting.BrickGraphics = Nothing

            ' Only a footer is set; the header slot of myPageFooter is Nothing, and the header
            ' comes from the handler above.
            Link.PageHeaderFooter = myPageFooter
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 5
            Link.Margins.Right = 5
            Link.Landscape = True
            Link.PrintingSystem.ShowMarginsWarning = False
            ' ShowPreviewDialog is modal, so the disposal below runs only after the user closes
            ' the preview.
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' This runs on the first repaint of the form only.
    ''' </summary>
    Private Sub FRM_RelatorioDescontos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
            ' Detaching the handler keeps later repaints from pulling focus back to the start
            ' date.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioDescontos_Paint
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The select-all box ticks or unticks every store through CheckLoja.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged

        Try

            If CheckEdit1.Checked = True Then
                CheckLoja(True)
            Else
                CheckLoja(False)
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Writes Value to the "Marcar" cell of every data row in GridView5; CarregaRelatorio later
    ''' reads this column to build the store filter.
    ''' </summary>
    Private Sub CheckLoja(ByVal Value As Boolean)

        Try

            Dim I As Integer

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", Value)
            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the result columns the same way as the other check boxes, which also empties the
    ''' grid.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged

        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the result columns from scratch, with group order Loja (multi-store only), Data,
    ''' then CX, Período and Operador when their boxes are ticked. The parameters are typed Object,
    ''' so every member call is late-bound, and a wrong member name only fails at run time, where it
    ''' is caught and shown.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object)

        Dim GridC As DevExpress.XtraGrid.Columns.GridColumn
        Dim cont As Integer

        Try

            Me.Cursor = Cursors.Default
            FuncoesDados.FrmEvento()

            ' Columns and grouping are cleared first, so repeated calls never duplicate columns.
            View.Columns.Clear()
            View.ClearGrouping()

            ' BeginUpdate is paired with EndUpdate in Finally, so the grid resumes drawing even
            ' after an exception.
            Controle.BeginUpdate()
            ' Unbinding the data discards the loaded rows, so the report must be filtered again
            ' after any check box change.
            Controle.DataSource = Nothing
            ' cont holds the next group index and rises by one with each grouped column.
            cont = 0

            If FuncoesDados.Licenca_Multilojas = True Then

                View.OptionsView.ShowGroupPanel = True

                ' Loja
                GridC = View.Columns.Add
                GridC.FieldName = "Loja"
                GridC.Name = "ColLoja"
                GridC.Caption = "Loja"
                GridC.AppearanceCell.Options.UseTextOptions = True
                GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.AppearanceHeader.Options.UseTextOptions = True
                GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.OptionsColumn.ReadOnly = True
                GridC.OptionsColumn.AllowEdit = False
                GridC.DisplayFormat.FormatString = FuncoesDados.Nullo
                GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridC.OptionsColumn.AllowMove = True
                GridC.OptionsColumn.AllowFocus = False
                GridC.Visible = True
                GridC.Width = 80
                ' With the multi-store licence, the store is the outermost group (index 0).
                GridC.GroupIndex = cont
                cont = cont + 1
                GridC.Group()

            End If

            ' Data
            GridC = View.Columns.Add
            GridC.FieldName = "Data"
            GridC.Name = "ColData"
            GridC.Caption = "Data"
            GridC.AppearanceCell.Options.UseTextOptions = True
            GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.AppearanceHeader.Options.UseTextOptions = True
            GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.OptionsColumn.ReadOnly = True
            GridC.OptionsColumn.AllowEdit = False
            GridC.DisplayFormat.FormatString = "d"
            GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridC.OptionsColumn.AllowMove = True
            GridC.OptionsColumn.AllowFocus = False
            GridC.Visible = True
            GridC.Width = 150
            ' Data is grouped at index 0 for a single store or index 1 for multiple stores, so it
            ' always follows the store grouping.
            GridC.GroupIndex = cont
            cont = cont + 1
            GridC.Group()

            ' Automatico
            GridC = View.Columns.Add
            GridC.FieldName = "Automatico"
            GridC.Name = "ColAutomatico"
            GridC.Caption = "AUTO"
            GridC.AppearanceCell.Options.UseTextOptions = True
            GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridC.AppearanceHeader.Options.UseTextOptions = True
            GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridC.OptionsColumn.ReadOnly = True
            GridC.OptionsColumn.AllowEdit = False
            GridC.DisplayFormat.FormatString = FuncoesDados.Nullo
            GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridC.OptionsColumn.AllowMove = True
            GridC.OptionsColumn.AllowFocus = False
            GridC.Visible = True
            GridC.Width = 40

            ' Nº do Cupom
            GridC = View.Columns.Add
            GridC.FieldName = "Nº Cupom"
            GridC.Name = "ColN_Cupom"
            GridC.Caption = "Cupom"
            GridC.AppearanceCell.Options.UseTextOptions = True
            GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.AppearanceHeader.Options.UseTextOptions = True
            GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.OptionsColumn.ReadOnly = True
            GridC.OptionsColumn.AllowEdit = False
            GridC.DisplayFormat.FormatString = FuncoesDados.Nullo
            GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridC.OptionsColumn.AllowMove = True
            GridC.OptionsColumn.AllowFocus = False
            GridC.Visible = True
            GridC.Width = 70

            ' Motivo
            GridC = View.Columns.Add
            GridC.FieldName = "Credor"
            GridC.Name = "ColMotivo"
            GridC.Caption = "Motivo"
            GridC.AppearanceCell.Options.UseTextOptions = True
            GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.AppearanceHeader.Options.UseTextOptions = True
            GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            GridC.OptionsColumn.ReadOnly = True
            GridC.OptionsColumn.AllowEdit = False
            GridC.DisplayFormat.FormatString = FuncoesDados.Nullo
            GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridC.OptionsColumn.AllowMove = True
            GridC.OptionsColumn.AllowFocus = False
            GridC.Visible = True
            GridC.Width = 200

            ' Valor Total
            GridC = View.Columns.Add
            GridC.FieldName = "Valor Total"
            GridC.Name = "ColValor"
            GridC.Caption = "Valor"
            GridC.AppearanceCell.Options.UseTextOptions = True
            GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            GridC.AppearanceHeader.Options.UseTextOptions = True
            GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            GridC.OptionsColumn.ReadOnly = True
            GridC.OptionsColumn.AllowEdit = False
            GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            GridC.DisplayFormat.FormatString = "n2"
            GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridC.OptionsColumn.AllowMove = True
            GridC.OptionsColumn.AllowFocus = False
            ' The column sums its values and shows the total with two decimals, using the same
            ' format as the cells.
            GridC.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            GridC.SummaryItem.DisplayFormat = "{0:n2}"
            GridC.Visible = True
            GridC.Width = 80

            ' Optional groups take the next free indexes in a fixed order: with multiple stores
            ' and Caixa and Operador ticked, the indexes are Loja 0, Data 1, CX 2 and Operador 3.
            If ChkCaixa.Checked = True Then

                ' Acrescentando a Opção de Caixa

                View.OptionsView.ShowGroupPanel = True

                GridC = View.Columns.Add
                ' The caption and the name suffix reuse the field name, so the header reads "CX".
                GridC.FieldName = "CX"
                GridC.Name = "Col" & GridC.FieldName
                GridC.Caption = GridC.FieldName
                GridC.AppearanceCell.Options.UseTextOptions = True
                GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.AppearanceHeader.Options.UseTextOptions = True
                GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.OptionsColumn.ReadOnly = True
                GridC.OptionsColumn.AllowEdit = False
                GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridC.OptionsColumn.AllowMove = True
                GridC.OptionsColumn.AllowFocus = False
                GridC.Visible = True
                GridC.Width = 150
                GridC.GroupIndex = cont
                cont = cont + 1
                GridC.Group()

            End If

            If ChkPeriodo.Checked = True Then

                View.OptionsView.ShowGroupPanel = True

                GridC = View.Columns.Add
                GridC.FieldName = "Período"
                GridC.Name = "Col" & GridC.FieldName
                GridC.Caption = GridC.FieldName
                GridC.AppearanceCell.Options.UseTextOptions = True
                GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.AppearanceHeader.Options.UseTextOptions = True
                GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.OptionsColumn.ReadOnly = True
                GridC.OptionsColumn.AllowEdit = False
                GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridC.OptionsColumn.AllowMove = True
                GridC.OptionsColumn.AllowFocus = False
                ' The column is hidden, but because it is grouped its values still show in the
                ' group rows.
                GridC.Visible = False
                GridC.Width = 150
                GridC.GroupIndex = cont
                cont = cont + 1
                GridC.Group()

            End If

            If ChkOperador.Checked = True Then

                View.OptionsView.ShowGroupPanel = True

                GridC = View.Columns.Add
                GridC.FieldName = "Operador"
                GridC.Name = "Col" & GridC.FieldName
                GridC.Caption = GridC.FieldName
                GridC.AppearanceCell.Options.UseTextOptions = True
                GridC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.AppearanceHeader.Options.UseTextOptions = True
                GridC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridC.OptionsColumn.ReadOnly = True
                GridC.OptionsColumn.AllowEdit = False
                GridC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                GridC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridC.OptionsColumn.AllowMove = True
                GridC.OptionsColumn.AllowFocus = False
                ' Like Período, Operador appears only as a grouping level, not as a visible
                ' column.
                GridC.Visible = False
                GridC.Width = 150
                GridC.GroupIndex = cont
                cont = cont + 1
                GridC.Group()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Controle.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Any grouping box change rebuilds the columns before the next filter run, matching the flag
    ''' CarregaRelatorio sends for it.
    ''' </summary>
    Private Sub ChkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCaixa.CheckedChanged

        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOperador.CheckedChanged

        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub ChkPeriodo_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged

        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups, flipping
    ''' ExpandeLoja each time; other buttons are ignored.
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

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FrmClose()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Printing goes through ImprimeRelatorio, which checks for rows itself.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

        Try
            ImprimeRelatorio()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Exports only when rows are loaded, so ExportaData and ExportaLoja are from a filter run;
    ''' stores 3 and 7 with dates "1/2/3" to "4/5/6" give "RelatorioSangriaDT123a456LJ3-7.xls", with
    ''' the reports folder passed as the default location.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioSangria" & ExportaData & ExportaLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The HTML export gets the view GridView2 rather than the control, and uses the same file name
    ''' pattern with ".html".
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioSangria" & ExportaData & ExportaLoja & ".html", "Arquivos Texto (*.html)|*.html")
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The text export follows the same empty-grid check and name pattern with ".txt", plus two
    ''' extra arguments passed as they stand.
    ''' </summary>
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioSangria" & ExportaData & ExportaLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            End If

        Catch ex As Exception
        End Try

    End Sub

End Class
