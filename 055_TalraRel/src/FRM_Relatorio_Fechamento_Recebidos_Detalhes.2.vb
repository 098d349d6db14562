' Builds a closings report from a date range and, under the multi-store licence, a set of ticked
' stores, shows it in a grid grouped by store and register, and offers print preview plus Excel,
' HTML and text export. On load, PageLoad resets the dates, fills the store grid and applies the
' current tick state to every store; the filter button then runs CarregaRelatorio, which turns the
' ticked rows of GridView5 into the shared SelecaoLojasC and SelecaoLojas strings and the dates
' into arzDataUmRelatorio and arzDataDoisRelatorio before querying. The chkDetalhe box picks one
' of two queries, and through AjustaGrid the column layout, emptying the grid so the report must
' be filtered again. Printing and every export act only when GridView1 has rows. Most handlers
' swallow exceptions, while PageLoad, CarregaRelatorio and PrintRelatorio report them through
' UsarCLS.
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Fechamento_Recebidos_Detalhes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The form closes at once when PageLoad returns False; DoEvents then lets pending messages,
    ''' such as the first paint, run before the handler ends.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step completes; an exception is reported, leaves the result
    ''' False and so makes the Load handler close the form, while Finally restores the cursor on
    ''' both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        ' RotinaErro is set before the Try so that any error reported below is tagged with this
        ' routine.
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos Detalhes"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid is filled and are enabled again
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and CarregaRelatorio
            ' filters on UsarCLS.ConfigLoja instead of on ticked rows.
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Writes the current ArmazenaMarcado value into every store row and then inverts it,
            ' so the button caption offers the opposite action next.
            Call ClickGradeLoja()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch Ex As Exception
            Call UsarCLS.MontaMsgErro(Ex.Message, True)
            Call UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' ToShortDateString drops the time and the string is converted back to a Date, so both editors
    ''' start at today with a midnight time.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after a successful query, including one that finds no rows; an invalid period,
    ''' no ticked store, a failed grid load or an exception leave it False.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"

        Try

            ' An invalid period stops here with focus returned to the start date and nothing
            ' queried.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            Dim SQL As String
            Dim i As Integer

            ' Both filter strings are shared fields, so they are emptied on every run before being
            ' rebuilt.
            SelecaoLojas = ""
            SelecaoLojasC = ""

            If Licenca_Multilojas = False Then

                SelecaoLojasC = "(G.Loja = " & UsarCLS.ConfigLoja
            Else

                ' Example: with rows whose Código Loja is 1 and 3 ticked, SelecaoLojasC becomes
                ' "(G.Loja = 1 OR G.Loja = 3", which the next step closes with ")".
                For i = 0 To GridView5.DataRowCount - 1
                    ' A row counts as ticked only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            End If
            ' With no ticked store the string is still empty, so the user is warned and focus
            ' moves to the store grid instead of running a query.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC & ")"
            Else
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' Stripping "G." turns "(G.Loja = 1 OR G.Loja = 3)" into "(Loja = 1 OR Loja = 3)", the
            ' form both queries below append, since their tables carry no alias.
            SelecaoLojas = Replace(SelecaoLojasC, "G.", "")
            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' A start of 00:00:00 and an end of 23:59:59 make both whole days part of the range;
            ' the results of crtdtHora are concatenated straight into the SQL text.
            arzDataUmRelatorio = crtdtHora(txtDataInicio.Text & " 00:00:00")
            arzDataDoisRelatorio = crtdtHora(txtDataFim.Text & " 23:59:59")

            ' The detail query reads Fechamento de Caixa rows with Importado = 1; the summary
            ' query reads Fechamentos Recebidos and aliases its columns to the detail names
            ' Data/Hora Abertura, Contador and Período Abertura, so both result sets share those
            ' column names.
            If chkDetalhe.Checked Then

                SQL = "SELECT "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data/Hora Abertura], "
                SQL &= vbTab & "[Contador], "
                SQL &= vbTab & "[Período Abertura], "
                SQL &= vbTab & "[Operador Abertura], "
                SQL &= vbTab & "[Troco], "
                SQL &= vbTab & "[Valor Total], "
                SQL &= vbTab & "[Data/Hora Fechamento], "
                SQL &= vbTab & "[Operador Fechamento], "
                SQL &= vbTab & "[Data Movimento], "
                SQL &= vbTab & "[Importado] "
                SQL &= "FROM "
                SQL &= vbTab & "[Fechamento de Caixa] "
                SQL &= "WHERE "
                SQL &= vbTab & "[Data/Hora Abertura] >= " & arzDataUmRelatorio & " AND [Data/Hora Abertura] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
                SQL &= "And [Importado] = 1 "
                ' Every selected column is also grouped and ordered, so grouping here only merges
                ' rows that are identical in all columns.
                SQL &= "GROUP BY "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data/Hora Abertura], "
                SQL &= vbTab & "[Contador], "
                SQL &= vbTab & "[Período Abertura], "
                SQL &= "    [Operador Abertura], "
                SQL &= "    [Troco], "
                SQL &= vbTab & "[Valor Total], "
                SQL &= "    [Data/Hora Fechamento], "
                SQL &= "    [Operador Fechamento], " & vbTab
                SQL &= "    [Data Movimento], " & vbTab
                SQL &= "    [Importado] "
                SQL &= "ORDER BY "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data/Hora Abertura], "
                SQL &= vbTab & "[Contador], "
                SQL &= vbTab & "[Período Abertura], "
                SQL &= "    [Operador Abertura], "
                SQL &= "    [Troco], "
                SQL &= vbTab & "[Valor Total], "
                SQL &= "    [Data/Hora Fechamento], "
                SQL &= "    [Operador Fechamento], " & vbTab
                SQL &= "    [Data Movimento], " & vbTab
                SQL &= "    [Importado] "

            Else

                SQL = "SELECT "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data Caixa] 'Data/Hora Abertura', "
                SQL &= vbTab & "[Nº Fechamento] 'Contador', "
                SQL &= vbTab & "[Período] 'Período Abertura' "
                SQL &= "FROM "
                SQL &= vbTab & "[Fechamentos Recebidos] "
                SQL &= "WHERE "
                SQL &= vbTab & "[Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
                SQL &= "GROUP BY "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data Caixa], "
                SQL &= vbTab & "[Nº Fechamento], "
                SQL &= vbTab & "[Período] "
                SQL &= "ORDER BY "
                SQL &= vbTab & "[Loja], "
                SQL &= vbTab & "[Nº Caixa], "
                SQL &= vbTab & "[Data Caixa], "
                SQL &= vbTab & "[Nº Fechamento], "
                SQL &= vbTab & "[Período] "

            End If

            ' The final SQL text is written to a text file on every run, before it is executed.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL)

            ' On a load failure the user is told and the function returns False; the Finally block
            ' still hides the progress image and resets the cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, SQL, UsarCLS.TemWEB) = False Then
                Call MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.PbAguarde.Visible = False

            ' An empty result still counts as success but sends focus back to the start date;
            ' otherwise the columns are resized to the new data.
            If (Me.GridView1.DataRowCount = 0) Then
                Call MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            Else
                GridView1.BestFitColumns()
            End If

            CarregaRelatorio = True

        Catch Ex As Exception
            Call UsarCLS.MontaMsgErro(Ex.Message, True)
            Call UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form the same way the exit button does.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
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
    ''' Any regrouping, including the one AjustaGrid performs, ends with all groups expanded.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after the preview dialog was shown and closed; an empty grid gives a
    ''' message and False.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean

        PrintRelatorio = False

        UsarCLS.RotinaErro = "PrintRelatorio"

        Try

            If (Me.GridView1.DataRowCount = 0) Then
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The link prints GridControl2 as laid out on screen, so the current grouping and
            ' visible columns carry into the report.
            Dim psRel As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            psRel.Component = GridControl2

            'Apresentando o Relatorio
            TituloRelatorio = "Fechamentos Recebidos"
            ' These shared fields now hold the raw editor text instead of the query bounds;
            ' together with TituloRelatorio and Figura they are read when the page header area is
            ' built during CreateDocument.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler psRel.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim footer As New PageFooterArea()
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near

            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            Figura = CType(PictureBox1.Image, Bitmap)

            psRel.PageHeaderFooter = hf

            'Espaços Abaixo e Acima
            psRel.Margins.Bottom = 70
            psRel.Margins.Top = 110

            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            psRel.CreateDocument()
            psRel.ShowPreviewDialog()
            psRel.PrintingSystem.Dispose()
            psRel.Dispose()

            PrintRelatorio = True

        Catch Ex As Exception
            Call UsarCLS.MontaMsgErro(Ex.Message, True)
            Call UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' False until the first paint, after which the Paint handler stops moving focus.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Acts on the first paint only, so focus starts on the start date when the form is
            ' painted first.
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            Me.txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The button alternates between ticking and unticking all stores, because ClickGradeLoja
    ''' inverts ArmazenaMarcado each call.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call ClickGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every row of GridView5 gets the same Marcar value; the caption then names the opposite
    ''' action, for example after ticking all it reads "Desmarca Todas".
    ''' </summary>
    Private Sub ClickGradeLoja()

        Dim i As Integer
        Try
            'Check Lojas
            For i = 0 To GridView5.DataRowCount - 1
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
    ''' A right click toggles between collapsing and expanding every store group; ExpandirLojas
    ''' holds which one ran last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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
    ''' <summary>
    ''' The Excel export receives the grid control, whereas the HTML and text exports receive
    ''' GridView1; all three use a fixed default folder and file name.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try
            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try
            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Every change rebuilds the grid layout for the chosen mode and empties the grid, so the
    ''' report has to be filtered again.
    ''' </summary>
    Private Sub chkDetalhe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetalhe.CheckedChanged
        Try

            If chkDetalhe.Checked = True Then
                Call AjustaGrid(True)
            Else
                Call AjustaGrid(False)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Groups by store at index 0 under the multi-store licence and by register next, so the
    ''' register group index is 1 there and 0 otherwise; each group column is shown just long enough
    ''' to group and then hidden, appearing only as group rows.
    ''' </summary>
    Private Function AjustaGrid(Optional ByVal Detalhe As Boolean = False)

        Try
            AjustaGrid = False
            ' The rows on screen came from the query of the other mode, so the data source is
            ' removed before the columns are rearranged.
            Call ClearDataSourceGrade()
            System.Windows.Forms.Application.DoEvents()

            Dim i As Integer = 0
            Dim PosicaoGrid As Integer = 0

            GridView1.ClearGrouping()

            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = i
                ColLoja.Group()
                ColLoja.Visible = False
                i = i + 1
            Else
                ColLoja.Visible = False
            End If

            ColCaixa.Visible = True
            ColCaixa.GroupIndex = i
            ColCaixa.Group()
            ColCaixa.Visible = False
            i = i + 1

            ' These three columns always take visible positions 0, 1 and 2; detail mode appends
            ' its five columns at positions 3 to 7.
            ColDataHoraAbertura.Visible = True
            ColDataHoraAbertura.VisibleIndex = PosicaoGrid
            PosicaoGrid = PosicaoGrid + 1

            ColFechamento.Visible = True
            ColFechamento.VisibleIndex = PosicaoGrid
            PosicaoGrid = PosicaoGrid + 1

            ColPeriodo.Visible = True
            ColPeriodo.VisibleIndex = PosicaoGrid
            PosicaoGrid = PosicaoGrid + 1

            If Detalhe = True Then

                ColDataHoraAbertura.Caption = "Data Abertura"
                ColFechamento.Caption = "Nº"
                ' Format "g" shows date and time for the detail opening timestamp, while summary
                ' mode uses "d" to show the date only.
                ColDataHoraAbertura.DisplayFormat.FormatString = "g"

                ColOperadorAbertura.Visible = True
                ColOperadorAbertura.VisibleIndex = PosicaoGrid
                PosicaoGrid = PosicaoGrid + 1

                ColOperadorFechamento.Visible = True
                ColOperadorFechamento.VisibleIndex = PosicaoGrid
                PosicaoGrid = PosicaoGrid + 1

                ColDataImportacao.Visible = True
                ColDataImportacao.VisibleIndex = PosicaoGrid
                PosicaoGrid = PosicaoGrid + 1

                ColTroco.Visible = True
                ColTroco.VisibleIndex = PosicaoGrid
                PosicaoGrid = PosicaoGrid + 1

                ColValorTotal.Visible = True
                ColValorTotal.VisibleIndex = PosicaoGrid
                PosicaoGrid = PosicaoGrid + 1

            Else

                ColDataHoraAbertura.Caption = "Data Caixa"
                ColFechamento.Caption = "Nº Fechamento"
                ColDataHoraAbertura.DisplayFormat.FormatString = "d"

                ' Summary mode hides the five detail-only columns, whose values the summary query
                ' never selects.
                ColOperadorAbertura.Visible = False
                ColTroco.Visible = False
                ColValorTotal.Visible = False
                ColOperadorFechamento.Visible = False
                ColDataImportacao.Visible = False

            End If


            GridView1.BestFitColumns()
            GridView1.RefreshData()
            System.Windows.Forms.Application.DoEvents()

        Catch Ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Emptying the data source leaves GridView1 with no rows, so printing and exports refuse until
    ''' a new filter runs.
    ''' </summary>
    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch Ex As Exception
        End Try
    End Sub

End Class
