' Builds and maintains the column layout of a payment-type billing report grid (GridView2 in
' GridControl1), along with its group totals, expand/collapse toggle, printing, exports and
' closing. AjustaColunas always clears the columns, data source and grouping. When asked to load,
' it recreates the columns: optional grouping columns chosen by checkboxes, a date column, one
' summed numeric column per distinct payment type read from Recebimentos, and a final Total. It
' then calls AjustaTotalizador, which rebuilds the group summaries from whatever columns exist.
' The checkbox handlers only call AjustaColunas in clearing mode. The export handlers share one
' file-name pattern built from the form's stored report, date and store values.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Partial Public Class FRM_RelatorioFaturamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"
#End Region

    ''' <summary>
    ''' Controle and View are typed Object, so every member access here is late bound. Controle must
    ''' be a grid control with BeginUpdate/EndUpdate/DataSource, and View a grid view. With Carregar
    ''' False the method only clears the columns, data source and grouping, leaving an empty grid.
    ''' The Finally block ends the update whether or not building succeeded. Grouping is always
    ''' cleared on GridView2, whichever view is passed.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String, ByVal Carregar As Boolean)
        Dim Coluna As GridColumn
        Dim I As Integer
        Dim DS As DataSet
        Dim Index As Integer
        Try
            Dim Sql As String
            View.Columns.Clear()
            Controle.BeginUpdate()
            Controle.DataSource = Nothing
            GridView2.ClearGrouping()
            I = 0
            If (Carregar = True) Then
                If chkLoja.Checked Then
                    View.OptionsView.ShowGroupPanel = True
                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Loja"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = I
                    I = I + 1
                    Coluna.Group()
                End If
                ' Data Caixa is added in every load and is never grouped. Format "d" with DateTime
                ' type shows only the short date part of the value.
                Coluna = View.Columns.Add
                Coluna.FieldName = "Data Caixa"
                Coluna.Name = "ColDataCaixa"
                Coluna.Caption = "Data Caixa"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatString = "d"
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                Coluna.Visible = True
                Coluna.Width = 150
                ' Caixa, Período and Operador repeat the Loja pattern: show the group panel, take
                ' the next group level and group. Período and Operador are additionally marked not
                ' visible.
                If (ChkCaixa.Checked = True) Then
                    View.OptionsView.ShowGroupPanel = True
                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Caixa"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = I
                    I = I + 1
                    Coluna.Group()
                End If
                If (ChkPeriodo.Checked = True) Then
                    View.OptionsView.ShowGroupPanel = True
                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Período"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = False
                    Coluna.Width = 150
                    Coluna.GroupIndex = I
                    I = I + 1
                    Coluna.Group()
                End If
                If (ChkOperador.Checked = True) Then
                    View.OptionsView.ShowGroupPanel = True
                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Operador"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = False
                    Coluna.Width = 150
                    Coluna.GroupIndex = I
                    I = I + 1
                    Coluna.Group()
                End If
                ' SelecaoWhere is appended directly after the first condition, so a caller must
                ' pass either an empty string or text that starts with its own connector such as "
                ' AND ...". Every distinct payment type except SANGRIA DINHEIRO becomes one
                ' column. If the query returns no rows, only the fixed columns and Total are
                ' built.
                Sql = "SELECT DISTINCT([Tipo Pagamento]) FROM Recebimentos C WHERE [Tipo Pagamento] <> 'SANGRIA DINHEIRO' " & SelecaoWhere
                DS = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)

                For Index = 0 To DS.Tables(0).Rows.Count - 1
                    ' When ChkCortesias is checked, the CORTESIA payment type gets no column;
                    ' chkAssinada does the same for ASSINADA. VB's And evaluates both sides, so
                    ' the row value is compared even when the checkbox is unchecked.
                    If Me.ChkCortesias.Checked And DS.Tables(0).Rows(Index).Item(0) = "CORTESIA" Then
                        Continue For
                    End If
                    If Me.chkAssinada.Checked And DS.Tables(0).Rows(Index).Item(0) = "ASSINADA" Then
                        Continue For
                    End If
                    Coluna = View.Columns.Add
                    ' The field name is the raw payment-type text. The bound data must therefore
                    ' expose a field with exactly that name for the column to show values.
                    Coluna.FieldName = DS.Tables(0).Rows(Index).Item(0)
                    Coluna.Name = "Col" & DS.Tables(0).Rows(Index).Item(0)
                    ' Only the caption changes for PENDURA, so the column still binds to the
                    ' PENDURA field while the header reads ASSINADAS.
                    If Coluna.FieldName = "PENDURA" Then
                        Coluna.Caption = "ASSINADAS"
                    Else
                        Coluna.Caption = Coluna.FieldName
                    End If
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = False
                    Coluna.OptionsFilter.AllowAutoFilter = False
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    ' Payment columns are right-aligned, show two decimals and carry a Sum summary
                    ' item. Filtering is switched off for them, unlike the text columns above.
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Coluna.DisplayFormat.FormatString = "{0:n2}"
                    Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                    Coluna.Visible = True
                    Coluna.Width = 150
                Next Index
                ' Total is always the last column, added after all payment types, and is narrower
                ' (100) than the others.
                Coluna = View.Columns.Add
                Coluna.FieldName = "Total"
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100
                ' This call must come after every column has been added, because AjustaTotalizador
                ' builds one group summary per existing non-text column.
                AjustaTotalizador()
            End If
        Catch ex As Exception
            ' Errors are shown to the user and also recorded through MontaInsertErro. Whatever
            ' columns were already added stay in place.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Controle.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Toggling this or any of the option checkboxes below passes Carregar False. The grid is
    ''' emptied and stays empty until AjustaColunas is called again with Carregar True. Errors are
    ''' already handled inside AjustaColunas, and anything reaching this Try is ignored.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCaixa.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOperador.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkAssinada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssinada.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' AjustaColunas does not read chkSangria. The query always excludes SANGRIA DINHEIRO, so this
    ''' handler only clears the layout like the others.
    ''' </summary>
    Private Sub chkSangria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSangria.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switching the totals option changes only the group summaries. Columns and data are left as
    ''' they are.
    ''' </summary>
    Private Sub chkTotalizador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalizador.CheckedChanged
        Try
            AjustaTotalizador()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView2's group summaries from its current column set, so it depends on
    ''' AjustaColunas having created the columns first. The wait cursor and BeginUpdate are undone
    ''' in Finally, including on the early Exit Sub path.
    ''' </summary>
    Private Sub AjustaTotalizador()
        Dim Coluna As GridColumn
        Try
            Cursor = Cursors.WaitCursor
            GridControl1.BeginUpdate()
            ' Unchecked means no group totals at all. The summaries are cleared and the method
            ' leaves, with Finally still restoring the update state and cursor.
            If chkTotalizador.Checked = False Then
                GridView2.GroupSummary.Clear()
                Exit Sub
            End If
            ' Every column except the text grouping fields gets a Sum group summary with two
            ' decimals. Each summary is attached to the column with the same field name, so it
            ' shows under that column in group rows.
            GridView2.GroupSummary.Clear()
            For Each Coluna In GridView2.Columns
                If Coluna.FieldName <> "Data Caixa" And _
                    Coluna.FieldName <> "Loja" And _
                    Coluna.FieldName <> "Caixa" And _
                    Coluna.FieldName <> "Período" And _
                    Coluna.FieldName <> "Operador" Then
                    ' Total also passes this filter. For example, columns Loja, Data Caixa,
                    ' DINHEIRO and Total produce group sums for DINHEIRO and Total only. The
                    ' column is looked up by field name, so the summary shows under it.
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, Coluna.FieldName, GridView2.Columns(Coluna.FieldName), "{0:n2}")
                End If
            Next

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            GridControl1.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A right-click on GridView5 flips between collapsing and expanding all its groups.
    ''' ArmazenaExpandeLoja remembers the last action: True leads to a collapse and sets it False,
    ''' and any other value leads to an expand and sets it True. Other mouse buttons are ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Me.ArmazenaExpandeLoja = True Then
                    Me.GridView5.CollapseAllGroups()
                    Me.ArmazenaExpandeLoja = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    Me.ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Printing is delegated entirely to PrintRelatorioFRM, and any error it raises is silently
    ''' ignored.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports only when GridView2 has data rows; otherwise a "no data" message box is shown. The
    ''' default name is "RLT" followed by the stored report, date and store values, plus the
    ''' extension, in a fixed default folder. Unlike the HTML and text exports, this one passes the
    ''' grid control rather than the view. It is also the only export that reports and logs its
    ''' errors.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\DraveDex\Relatorios\", "RLT" & Me.ArmazenaRelatorio & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same data-row check and name pattern as the Excel export, with an .html extension. It passes
    ''' the view, and any export error is silently ignored.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\DraveDex\Relatorios\", "RLT" & Me.ArmazenaRelatorio & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again with a .txt extension and two extra arguments passed through to
    ''' ExportaRelatoriosTXT. Errors are silently ignored.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\DraveDex\Relatorios\", "RLT" & Me.ArmazenaRelatorio & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The form is closed through CloseFRM, and any error during closing is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
End Class
