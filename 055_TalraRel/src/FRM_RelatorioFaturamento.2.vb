' Builds the billing-by-payment-type report screen. On load it sets the date range to today and
' shows store selection only under a multi-store licence. AjustaColunas rebuilds the grid's
' layout: optional grouping columns, one summed column per distinct payment type read from
' Recebimentos, then a Total column. Each option checkbox calls it with Carregar False, which only
' empties the grid, while the filter button hands off to CarregaRelatorio. ArmazenaMarcado and
' ArmazenaExpandeLoja are flags kept across calls that decide whether the next store-grid action
' marks or unmarks rows, or expands or collapses groups.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class FRM_RelatorioFaturamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Page Process Code "

    ''' <summary>
    ''' If PageLoad reports failure, the form closes inside its own Load event, so the user never
    ''' sees a half-initialised screen. Any exception from that path is swallowed here.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then : Me.Close() : Exit Sub : End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes without an exception. On error it shows and
    ''' logs the message through UsarCLS and returns the initial False, which makes the Load handler
    ''' close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' The routine name is set before the Try so that any error logged below is tagged with
        ' this routine.
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Faturamento por Tipo de Pagamento"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are turned back on
            ' only after both licence branches have run.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence, the store checkbox is shown and checked and the store
            ' grid is filled. Otherwise the checkbox is hidden and unchecked, which also stops
            ' AjustaColunas from adding the Loja grouping column, and the store panel is hidden.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Applies the current ArmazenaMarcado value to every store row and then flips the
            ' flag. The Marca/Desmarca button caption therefore always names the action its next
            ' click will take.
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try

            ' ToShortDateString produces a string that is implicitly converted back to a DateTime,
            ' which drops the time. For example, today at 14:35 becomes today at 00:00 in both
            ' editors.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The filter button only delegates to CarregaRelatorio, and any exception it raises is
    ''' silently discarded here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form. Handled is left False, so the key is not marked as consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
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
    ''' Runs whenever grouping on the report grid changes and re-expands every group, so data rows
    ''' stay visible under their group headers instead of collapsing.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the store grid, which keeps its group rows open after each regrouping.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only once the preview has been shown. An empty grid produces a message and
    ''' returns False before any printing objects are created.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Dim PrintLink As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Try

            ' DataRowCount counts data rows only, not group rows, so a grouped grid with no
            ' records still counts as empty.
            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Each call creates its own PrintingSystem, and both it and the link are disposed in
            ' Finally. On the empty-grid exit PrintLink is still Nothing, so only the cursor reset
            ' runs there.
            PrintLink = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Dim PageFooter As DevExpress.XtraPrinting.PageFooterArea
            PrintLink.Component = Me.GridControl1

            ' TituloRelatorio and Figura are assigned before CreateDocument, which is when the
            ' page header handler attached below builds the header. For example, an
            ' ArmazenaLojaExporta of "LJ01" adds " Loja:01" to the title.
            If Licenca_Multilojas = False Then
                TituloRelatorio = ArmazenaRelatorio
            Else
                TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler PrintLink.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            PageFooter = New DevExpress.XtraPrinting.PageFooterArea
            ' DevExpress replaces [Page #] and [Pages #] with the current page number and the page
            ' count. The header slot of phf is Nothing because the page header comes from the
            ' CreatePageHeaderArea event instead.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image
            PrintLink.PageHeaderFooter = phf

            ' Margins are in hundredths of an inch. The larger top margin leaves room for the
            ' event-drawn header, and the margins warning is turned off so these values never
            ' trigger a prompt.
            PrintLink.Margins.Bottom = 70
            PrintLink.Margins.Top = 110
            PrintLink.Landscape = True

            PrintLink.PrintingSystem.ShowMarginsWarning = False
            PrintLink.CreateDocument()
            ' ShowPreviewDialog is modal, so the disposal in Finally runs only after the user
            ' closes the preview.
            PrintLink.ShowPreviewDialog()

            PrintRelatorioFRM = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            If PrintLink IsNot Nothing Then
                PrintLink.PrintingSystem.Dispose()
                PrintLink.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' The handler unhooks itself on the first paint. This moves focus to the start date once,
    ''' after the form is first drawn, rather than on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            Me.txtDataInicio.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click applies the current ArmazenaMarcado value to all store rows and then inverts the
    ''' flag and the caption.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Trace: with ArmazenaMarcado True, every Marcar cell is set True, the caption becomes
    ''' "Desmarca Todas" and the flag becomes False. The next call sets all cells False, shows
    ''' "Marca Todas" and sets the flag back to True. With no rows, the loop is skipped but the flag
    ''' and caption still flip.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try

            For i As Integer = 0 To Me.GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else

                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With Carregar False, the method only removes all columns, unbinds the data and clears
    ''' grouping, leaving an empty grid. With True, it adds, in order: Loja, Data Caixa, Caixa,
    ''' Período, Operador, the payment types, then Total. Controle and View are Object, so every
    ''' member call is late-bound. Any DataSource assigned later must use these FieldNames as its
    ''' column names.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String,
                              ByVal Carregar As Boolean)
        Try
            Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
            Dim IndexAcerto As Integer
            Dim dsFor As DataSet
            Dim cont As Integer
            Dim sql As String

            View.Columns.Clear()

            ' The update lock is released in Finally, so the grid redraws once at the end and is
            ' never left locked, even if the query throws.
            Controle.BeginUpdate()

            Controle.DataSource = Nothing
            ' Grouping is cleared on GridView2 itself, whatever view was passed in.
            GridView2.ClearGrouping()
            ' IndexAcerto counts the grouping levels added so far, and each grouping column takes
            ' the next value. For example, with Loja and Operador checked and Caixa and Período
            ' unchecked, Loja gets group index 0 and Operador gets 1.
            IndexAcerto = 0
            If Carregar = True Then

                If chkLoja.Checked = True Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Loja"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = IndexAcerto
                    IndexAcerto = IndexAcerto + 1
                    Coluna.Group()
                End If

                Coluna = View.Columns.Add
                Coluna.FieldName = "Data Caixa"
                Coluna.Name = "ColDataCaixa"
                Coluna.Caption = "Data Caixa"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                ' "d" shows the short date pattern of the current culture, so Data Caixa shows no
                ' time of day.
                Coluna.DisplayFormat.FormatString = "d"
                Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.DateTime
                Coluna.Visible = True
                Coluna.Width = 150


                If ChkCaixa.Checked = True Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Caixa"
                    Coluna.Name = "Col" & Coluna.FieldName

                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.None

                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = IndexAcerto
                    IndexAcerto = IndexAcerto + 1
                    Coluna.Group()
                End If

                If ChkPeriodo.Checked = True Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Período"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.None
                    ' Período and Operador are added hidden but still grouped, so they appear only
                    ' as group rows. Loja and Caixa keep Visible True.
                    Coluna.Visible = False
                    Coluna.Width = 150
                    Coluna.GroupIndex = IndexAcerto
                    IndexAcerto = IndexAcerto + 1
                    Coluna.Group()
                End If

                If ChkOperador.Checked = True Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Operador"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.None

                    Coluna.Visible = False
                    Coluna.Width = 150
                    Coluna.GroupIndex = IndexAcerto
                    IndexAcerto = IndexAcerto + 1
                    Coluna.Group()
                End If


                ' Distinct payment types are read from Recebimentos, excluding 'SANGRIA DINHEIRO'.
                ' SelecaoWhere is appended directly to the SQL text, so it must be empty or begin
                ' with a connector such as " AND". Every checkbox handler in this class passes
                ' Carregar False, so none of them reaches this query.
                sql = "SELECT DISTINCT([Tipo Pagamento]) FROM Recebimentos C WHERE [Tipo Pagamento] <> 'SANGRIA DINHEIRO' " & SelecaoWhere
                dsFor = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sql, UsarCLS.TemWEB)

                ' Each distinct payment type becomes one column whose FieldName and Name come from
                ' the value itself. CORTESIA is skipped when ChkCortesias is checked, and ASSINADA
                ' when chkAssinada is checked. PENDURA is kept but captioned "ASSINADAS".
                For cont = 0 To dsFor.Tables(0).Rows.Count - 1
                    If ChkCortesias.Checked = True And dsFor.Tables(0).Rows(cont).Item(0) = "CORTESIA" Then
                    Else

                        If chkAssinada.Checked = True And dsFor.Tables(0).Rows(cont).Item(0) = "ASSINADA" Then
                        Else
                            Coluna = View.Columns.Add
                            Coluna.FieldName = dsFor.Tables(0).Rows(cont).Item(0)
                            Coluna.Name = "Col" & dsFor.Tables(0).Rows(cont).Item(0)
                            If Coluna.FieldName = "PENDURA" Then
                                Coluna.Caption = "ASSINADAS"
                            Else
                                Coluna.Caption = Coluna.FieldName
                            End If
                            Coluna.AppearanceCell.Options.UseTextOptions = True
                            Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                            Coluna.AppearanceHeader.Options.UseTextOptions = True
                            Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            Coluna.OptionsColumn.ReadOnly = True
                            Coluna.OptionsColumn.AllowFocus = False
                            Coluna.OptionsColumn.AllowEdit = False
                            Coluna.OptionsFilter.AllowFilter = False
                            Coluna.OptionsFilter.AllowAutoFilter = False
                            Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                            Coluna.OptionsColumn.AllowMove = True
                            Coluna.OptionsColumn.FixedWidth = False
                            Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
                            Coluna.DisplayFormat.FormatString = "{0:n2}"
                            ' Each payment column gets a Sum footer in the same format as its
                            ' cells. The n2 format uses thousands separators and two decimals, so
                            ' 1234.5 shows as 1,234.50 under an en-US culture.
                            Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                            Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                            Coluna.Visible = True
                            Coluna.Width = 150
                        End If

                    End If
                Next

                ' Total always comes last, after every payment type column, and is narrower at 100
                ' pixels wide.
                Coluna = View.Columns.Add
                Coluna.FieldName = "Total"
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100

                ' AjustaTotalizador runs only after every column exists, and only on the Carregar
                ' True path. The totalizer checkbox also calls it on its own.
                AjustaTotalizador()

            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' EndUpdate pairs with the BeginUpdate above and runs on both the success and the
            ' error path.
            Controle.EndUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' Changing any report option empties the grid through Carregar False, so a layout built with
    ''' the old options is never shown alongside the new ones. The grid stays blank until it is
    ''' rebuilt.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCaixa.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOperador.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkAssinada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAssinada.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkSangria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSangria.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, "", False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other options, the totalizer checkbox does not clear the grid. It only reapplies
    ''' AjustaTotalizador to the current columns.
    ''' </summary>
    Private Sub chkTotalizador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTotalizador.CheckedChanged
        Try
            AjustaTotalizador()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every store group, with
    ''' ArmazenaExpandeLoja recording the last action. If the flag already holds True, the first
    ''' right click collapses the groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            ' Verifica se o botão pressionado é o botão direito do mouse.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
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

#End Region

End Class
