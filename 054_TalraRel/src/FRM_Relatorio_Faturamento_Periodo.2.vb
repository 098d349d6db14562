' Runs a revenue-by-period report: the user picks a date range, stores and option check boxes, and
' the form runs a stored procedure and shows the result grouped and totalled in a grid that can
' then be previewed for printing. On load, PageLoad resets the dates, loads or hides the store
' list and lays out the columns. CarregaRelatorio builds a store filter from the checked rows of
' GridView5, builds the EXEC command and fills GridControl1. Every option check box calls
' AjustaColunas, which clears the grid and rebuilds grouping, column order and group totals, so
' the user must filter again after any change. Shared state is kept in fields outside this file,
' such as SelecaoLojas, ClickMarcado and ExpandirLojas.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Pinta o form de acordo com a skin do windows
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' A False result means setup failed and the error was already reported, so the form is
            ' closed instead of opening half set up.
            If Not PageLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finished; any exception leaves the result False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Relatorio de Faturamento por Periodo"
            ExeProgramaErro = "Mister Chef Office"

            LimpaTxtData()

            Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence the store list is loaded and grouping by store starts
            ' checked; otherwise the store panel is hidden and the report covers only the
            ' configured store.
            If Licenca_Multilojas Then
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
            ' Marks all stores on first open (when ClickMarcado starts True) and sets the toggle
            ' button text to match.
            ClickMarcaLoja()
            CarregandoTela = False
            ' Builds the initial grouping and column order from the check box defaults.
            AjustaColunas()
            Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtData()
        Try
            ' Assigning the short date string back to DateTime drops the time of day, leaving
            ' today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            'Verifica se datas são válidas
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Return False
            End If

            Dim sSQL As String
            Dim x As Integer

            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Builds a parenthesised OR list of store codes. For example, with stores 1 and 3
            ' checked in GridView5 this yields "(C.Loja = 1 OR C.Loja = 3)" once the closing
            ' bracket is added below.
            If Not Licenca_Multilojas Then
                SelecaoLojasC = "(C.Loja = " & ConfigLoja
            Else
                For x = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' Empty here means no store row was checked; without a licence the string always holds
            ' ConfigLoja, so this cannot trigger.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Return False
            End If

            SelecaoLojasC = SelecaoLojasC & ")"
            ' The procedure receives the filter without the "C." alias, e.g. "(Loja = 1 OR Loja =
            ' 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor repaint before the query blocks the UI thread.
            Application.DoEvents()

            ' Dates are reformatted with "-" separators for the SQL command; the print routine
            ' later overwrites these same fields with the raw text.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' Argument order is start date, end date, then the store, cashier, voucher, signed,
            ' courtesy and withdrawal flags, then the store filter as a quoted string. Single
            ' quotes in the filter are doubled so it stays one SQL string literal.
            sSQL = "EXEC [Proc_Rel_49_FaturamentoPeriodo] " _
                & arzDataUmRelatorio & "," _
                & arzDataDoisRelatorio & "," _
                & crtBooleano(chkLoja.Checked) & "," _
                & crtBooleano(ChkCaixa.Checked) & "," _
            & crtBooleano(chkContraVale.Checked) & "," _
            & crtBooleano(chkAssinada.Checked) & "," _
                & crtBooleano(ChkCortesias.Checked) & "," _
                & crtBooleano(chkSangria.Checked) & ",'" _
                & Replace(SelecaoLojas, "'", "''") _
                & "'"

            ' Saves the exact command text to a fixed file before running it.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sSQL)

            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, sSQL, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Config.paf_nome)
                ' Leaving here still runs Finally, which restores the cursor and hides the wait
                ' label.
                Exit Function
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = False

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado !", 2, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                GridView2.BestFitColumns()
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function

    ''' <summary>
    ''' Escape anywhere on the form closes it.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False : Exit Sub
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
    ''' Keeps every group open after grouping is rebuilt, so detail rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a filled GridView2; with no rows it only warns and returns False.
    ''' </summary>
    Private Function PrintFaturamento() As Boolean

        PrintFaturamento = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink1 = New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            printableComponentLink1.Component = GridControl1

            ' These fields and Figura are set before CreateDocument because building the document
            ' raises CreateMarginalHeaderArea, handled by Link_CreateInnerPageHeaderArea.
            TituloRelatorio = "Faturamento por Periodo"

            ' Overwrites the dates with the on-screen text, not the SQL format built in
            ' CarregaRelatorio.
            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text

            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footerArea As New PageFooterArea
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near
            Dim pageFooter = New PageHeaderFooter(Nothing, footerArea)

            Figura = CType(PictureBox1.Image, Bitmap)

            printableComponentLink1.PageHeaderFooter = pageFooter
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5
            printableComponentLink1.Landscape = True
            ' The 5-unit margins are below printer minimums on many devices, so the warning is
            ' turned off.
            printableComponentLink1.PrintingSystem.ShowMarginsWarning = False
            printableComponentLink1.CreateDocument()
            printableComponentLink1.ShowPreviewDialog()
            ' The preview dialog is modal, so disposing right after it is done only once the user
            ' has closed the preview.
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()
            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Ensures the initial focus is set only on the first paint, not on every repaint.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickMarcaLoja()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClickMarcaLoja()
        Try
            Dim ContLinha As Integer
            For ContLinha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(ContLinha, "Marcar", ClickMarcado)
            Next
            If ClickMarcado Then
                btMarcarTodos.Text = "Desmarca Todos"
                ClickMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todos"
                ClickMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the layout from the check boxes. Clearing DataSource drops any loaded result so it
    ''' never shows under a layout it was not built for. Group indexes and visible indexes are
    ''' counted up separately. Example: store and cashier checked gives Loja group 0, Data group 1,
    ''' and visible order Caixa 0, Manha 1, Tarde 2, Noite 3, Total 4; with cashier unchecked, Data
    ''' takes visible index 0 and Caixa is hidden.
    ''' </summary>
    Private Sub AjustaColunas()

        Try

            GridControl1.BeginUpdate()
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            Dim ColunaAgrupada As Integer = 0
            Dim ColunaVisibleIndex As Integer = 0

            ' The column is made visible before grouping and hidden again afterwards, so it shows
            ' only in the group rows.
            If chkLoja.Checked Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = ColunaAgrupada
                ColLoja.Group()
                ColLoja.Visible = False
                ColunaAgrupada += 1
            Else
                ColLoja.Visible = False
            End If


            ' When grouping by cashier, the date becomes a group level and the cashier is the
            ' first data column; otherwise the date is the first column.
            If ChkCaixa.Checked Then

                ColData.Visible = True
                ColData.GroupIndex = ColunaAgrupada
                ColData.Group()
                ColData.Visible = False
                ColunaAgrupada += 1

                ColCaixa.Visible = True
                ColCaixa.VisibleIndex = ColunaVisibleIndex
                ColunaVisibleIndex += 1

            Else
                ColData.Visible = True
                ColData.VisibleIndex = ColunaVisibleIndex
                ColunaVisibleIndex += 1

                ColCaixa.Visible = False
            End If

            ColManha.VisibleIndex = ColunaVisibleIndex
            ColunaVisibleIndex += 1

            ColTarde.VisibleIndex = ColunaVisibleIndex
            ColunaVisibleIndex += 1

            ColNoite.VisibleIndex = ColunaVisibleIndex
            ColunaVisibleIndex += 1

            ColTotal.VisibleIndex = ColunaVisibleIndex

            ColunaVisibleIndex += 1

            ' Group totals are rebuilt after each layout change because ClearGrouping above
            ' removed the grouping they belong to.
            AjustaTotalizador()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            GridControl1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Every option check box re-runs the full layout, even those that do not change columns, so
    ''' the grid is cleared on each change.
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

    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged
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

    Private Sub chkTotalizador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalizador.CheckedChanged
        Try
            AjustaTotalizador()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With totals on, adds a two-decimal Sum group summary for fields "1", "2", "3" and "Total";
    ''' any other column gets none. Exiting early still runs Finally, so each BeginUpdate is matched
    ''' by EndUpdate, also when called nested inside AjustaColunas.
    ''' </summary>
    Private Sub AjustaTotalizador()
        Try
            GridControl1.BeginUpdate()
            If Me.chkTotalizador.Checked = False Then
                GridView2.GroupSummary.Clear()
                Exit Sub
            End If

            Dim coluna As GridColumn
            GridView2.GroupSummary.Clear()
            For Each coluna In GridView2.Columns

                If coluna.FieldName = "1" Or coluna.FieldName = "2" Or coluna.FieldName = "3" Or coluna.FieldName = "Total" Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, coluna.FieldName, GridView2.Columns(coluna.FieldName), "{0:n2}")
                End If
            Next

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            GridControl1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' A right click on the store grid toggles all store groups between collapsed and expanded,
    ''' with ExpandirLojas holding the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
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


End Class
