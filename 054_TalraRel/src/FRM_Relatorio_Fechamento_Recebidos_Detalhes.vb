' Lets the user pick a date range and one or more stores, then fills a grid with received register
' closings returned by a stored procedure, in a summary or a detailed layout, with print preview
' and Excel, HTML and text exports of that grid. Loading resets both dates to today, fills the
' store grid when the multi-store license is on, and unmarks every store through the mark-all
' toggle. The filter button turns the marked stores into a condition string and passes it to the
' procedure with the day bounds and the detail flag. The detail checkbox regroups the result grid
' and clears its rows, so the filter must be run again afterwards. The shared variables
' arzDataUmRelatorio and arzDataDoisRelatorio are written both by the filter and by printing.
Imports ClassesDraveDex.Configuracoes

Public Class FRM_Relatorio_Fechamento_Recebidos_Detalhes
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Value that ClickGradeLoja writes next into every store's "Marcar" cell. It is flipped after
    ''' each call: False on load means the first call unmarks all stores and the next marks them
    ''' all.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are currently expanded, so each right-click on the store
    ''' grid does the opposite of the last one. It starts True, so the first right-click collapses.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store condition with the "G." alias removed; this is the form that is sent to the procedure.
    ''' </summary>
    Private SelecaoLojas As String = ""
    ''' <summary>
    ''' Store condition built with the "G." alias, for example "(G.Loja = 1 OR G.Loja = 3)".
    ''' </summary>
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Set after the first paint so that focus is moved to the start date only once.
    ''' </summary>
    Private FocoInicial As Boolean = False

    Private Sub FRM_RelatorioComissoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' If setup fails, the error has already been reported inside PageLoad, and the form
            ' closes instead of staying open half-initialised.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Names the form and program on the shared error helper before any step that can fail,
            ' so later MontaMsgErro/MontaInsertErro calls refer to this report.
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos Detalhes"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            Call LimpaCampos()
            Me.Cursor = Cursors.WaitCursor

            ' Dates are disabled while the store grid loads. If loading throws, the re-enable
            ' lines are skipped, PageLoad returns False and the form closes.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' With ArmazenaMarcado still False, this first toggle sets every store row to unmarked
            ' and changes the button to "Marca Todas".
            Call ClickGradeLoja()

            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' Assigning the short date string drops the time of day, so both pickers start at
            ' today's midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            If Not CarregaRelatorio() Then
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim Comando As String
        Dim Cont As Integer

        Try
            ' An invalid period stops the load before any store or query work and returns focus to
            ' the start date.
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLojas = ""
            SelecaoLojasC = ""
            ' Without the multi-store license, the condition is fixed to the configured store.
            ' Otherwise it is an OR-chain over every store row whose "Marcar" display text is
            ' "Checked".
            If Not Licenca_Multilojas Then
                SelecaoLojasC = "(G.Loja = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
            Else
                For Cont = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Cont, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(Cont, "Código Loja")
                        Else
                            SelecaoLojasC += " OR G.Loja = " & GridView5.GetRowCellDisplayText(Cont, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' The opening parenthesis is added with the first store, so it is closed only when at
            ' least one store was chosen. An empty selection shows a message and stops here.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC += ")"
            Else
                Call MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' Drops the alias: "(G.Loja = 1 OR G.Loja = 3)" becomes "(Loja = 1 OR Loja = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "G.", "")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The start day is padded to 00:00:00 and the end day to 23:59:59, so a range of 01/03
            ' to 05/03 covers both whole end days.
            arzDataUmRelatorio = crtdtHora(txtDataInicio.Text & " 00:00:00")
            arzDataDoisRelatorio = crtdtHora(txtDataFim.Text & " 23:59:59")

            If chkDetalhe.Checked Then
                Comando = "SELECT "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data/Hora Abertura], "
                Comando += "	[Contador], "
                Comando += "	[Período Abertura], "
                Comando += "	[Operador Abertura], "
                Comando += "	[Troco], "
                Comando += "	[Valor Total], "
                Comando += "	[Data/Hora Fechamento], "
                Comando += "	[Operador Fechamento], "
                Comando += "	[Data Movimento], "
                Comando += "	[Importado] "
                Comando += "FROM "
                Comando += "	[Fechamento de Caixa] "
                Comando += "WHERE "
                Comando += "	[Data/Hora Abertura] >= " & arzDataUmRelatorio & " AND [Data/Hora Abertura] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
                Comando += "And [Importado] = 1 "
                Comando += "GROUP BY "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data/Hora Abertura], "
                Comando += "	[Contador], "
                Comando += "	[Período Abertura], "
                Comando += "    [Operador Abertura], "
                Comando += "    [Troco], "
                Comando += "	[Valor Total], "
                Comando += "    [Data/Hora Fechamento], "
                Comando += "    [Operador Fechamento], 	"
                Comando += "    [Data Movimento], 	"
                Comando += "    [Importado] "
                Comando += "ORDER BY "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data/Hora Abertura], "
                Comando += "	[Contador], "
                Comando += "	[Período Abertura], "
                Comando += "    [Operador Abertura], "
                Comando += "    [Troco], "
                Comando += "	[Valor Total], "
                Comando += "    [Data/Hora Fechamento], "
                Comando += "    [Operador Fechamento], 	"
                Comando += "    [Data Movimento], 	"
                Comando += "    [Importado] "
            Else
                Comando = "SELECT "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data Caixa] 'Data/Hora Abertura', "
                Comando += "	[Nº Fechamento] 'Contador', "
                Comando += "	[Período] 'Período Abertura' "
                Comando += "FROM "
                Comando += "	[Fechamentos Recebidos] "
                Comando += "WHERE "
                Comando += "	[Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
                Comando += "GROUP BY "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data Caixa], "
                Comando += "	[Nº Fechamento], "
                Comando += "	[Período] "
                Comando += "ORDER BY "
                Comando += "	[Loja], "
                Comando += "	[Nº Caixa], "
                Comando += "	[Data Caixa], "
                Comando += "	[Nº Fechamento], "
                Comando += "	[Período] "
            End If

            ' The grid is loaded from this procedure call. It takes the two bounds, the detail
            ' flag and the store condition as one quoted string, with any single quote inside
            ' doubled so the literal stays closed.
            Comando = "EXEC [Proc_Rel_50_FechamentoRecebidoFTP] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(chkDetalhe.Checked) & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

            ' Records the exact command text in this local file on each load.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando)

            ' Fills GridControl2 from the configured data connection. A False result shows an
            ' error message and leaves the function returning False.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Comando, Config.TemWEB) Then
                Call MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            ' An empty result keeps the user on the start date. Otherwise the columns are sized to
            ' the loaded content.
            If GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            Else
                GridView1.BestFitColumns()
            End If
            CarregaRelatorio = True

        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early ones, so the waiting label and cursor never
            ' stay on after an error.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Regrouping would otherwise leave groups collapsed; expanding them keeps every result row
    ''' visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the store groups open after any regrouping of the store grid.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            If Not PrintRelatorio() Then
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            ' Printing an empty grid is refused with a message before any printing objects are
            ' created.
            If GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim WhiteLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            WhiteLink.Component = GridControl2
            ' The title, date text and image are assigned before CreateDocument, which is when the
            ' marginal header event fires. Note that this replaces the query bounds that
            ' CarregaRelatorio wrote into the same variables; the next filter run recomputes them.
            TituloRelatorio = "Fechamentos Recebidos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler WhiteLink.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pageFooter As New DevExpress.XtraPrinting.PageFooterArea
            ' DevExpress replaces the [Page #] and [Pages #] placeholders with the current page
            ' number and the page count on each page.
            pageFooter.Content.Add("Página [Page #] of [Pages #]")
            pageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooter)
            Figura = PictureBox1.Image
            WhiteLink.PageHeaderFooter = pageHeaderFooter
            WhiteLink.Margins.Bottom = 5
            WhiteLink.Margins.Top = 5
            WhiteLink.Margins.Left = 5
            WhiteLink.Margins.Right = 5
            ' The document is built before the modal preview opens. The printing system and link
            ' are disposed only after the preview is closed.
            WhiteLink.CreateDocument()
            WhiteLink.ShowPreviewDialog()
            WhiteLink.PrintingSystem.Dispose()
            WhiteLink.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' This acts on the first paint only, so focus starts on the start date when the form is shown.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If Not FocoInicial Then
                ' The flag is set before focusing, so later repaints do not pull focus back to the
                ' start date.
                FocoInicial = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button label always names the next action, because ClickGradeLoja flips both the label
    ''' and ArmazenaMarcado after each use.
    ''' </summary>
    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call ClickGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClickGradeLoja()
        Dim Cont As Integer

        Try
            ' Example: with ArmazenaMarcado True, every row is marked, the label becomes "Desmarca
            ' Todas" and the flag turns False for the next click.
            For Cont = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Cont, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles; other clicks keep their normal grid behaviour.
            If e.Button = MouseButtons.Right Then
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

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' Each export runs only when the result grid has rows. Excel receives the grid
            ' control, while HTML and text receive the view.
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switching layout rebuilds the grid columns and clears the loaded rows. The user must filter
    ''' again to see data in the new layout.
    ''' </summary>
    Private Sub chkDetalhe_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDetalhe.CheckedChanged
        Try
            If chkDetalhe.Checked Then
                Call AjustaGrid(True)
            Else
                Call AjustaGrid(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function AjustaGrid(Optional ByVal Detalhe As Boolean = False)
        AjustaGrid = False
        Try
            ' Old rows are removed first, so data from the other layout is never shown under the
            ' new column set.
            Call ClearDataSourceGrade()
            Application.DoEvents()

            Dim Grupo As Integer = 0
            Dim VisibleIndex As Integer = 0

            ' Grouping is rebuilt from scratch: store first when multi-store (Loja index 0, Caixa
            ' index 1), otherwise register alone at index 0. Each grouped column is hidden after
            ' grouping so it appears only as a group row.
            GridView1.ClearGrouping()
            If Licenca_Multilojas Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = Grupo
                ColLoja.Group()
                ColLoja.Visible = False
                Grupo += 1
            Else
                ColLoja.Visible = False
            End If

            ColCaixa.Visible = True
            ColCaixa.GroupIndex = Grupo
            ColCaixa.Group()
            ColCaixa.Visible = False
            Grupo += 1

            ' The three base columns always take the first visible positions in this order. The
            ' detail columns follow them from position 3 onward.
            ColDataHoraAbertura.Visible = True
            ColDataHoraAbertura.VisibleIndex = VisibleIndex
            VisibleIndex += 1

            ColFechamento.Visible = True
            ColFechamento.VisibleIndex = VisibleIndex
            VisibleIndex += 1

            ColPeriodo.Visible = True
            ColPeriodo.VisibleIndex = VisibleIndex
            VisibleIndex += 1

            ' Detail mode shows the opening as a general date-time ("g") and adds operator,
            ' import, change and total columns. Summary mode uses a short date ("d") and hides
            ' those five columns.
            If Detalhe Then
                ColDataHoraAbertura.Caption = "Data Abertura"
                ColFechamento.Caption = "Nº"
                ColDataHoraAbertura.DisplayFormat.FormatString = "g"

                ColOperadorAbertura.Visible = True
                ColOperadorAbertura.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColOperadorFechamento.Visible = True
                ColOperadorFechamento.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColDataImportacao.Visible = True
                ColDataImportacao.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColTroco.Visible = True
                ColTroco.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorTotal.Visible = True
                ColValorTotal.VisibleIndex = VisibleIndex
                VisibleIndex += 1
            Else
                ColDataHoraAbertura.Caption = "Data Caixa"
                ColFechamento.Caption = "Nº Fechamento"
                ColDataHoraAbertura.DisplayFormat.FormatString = "d"

                ColOperadorAbertura.Visible = False
                ColTroco.Visible = False
                ColValorTotal.Visible = False
                ColOperadorFechamento.Visible = False
                ColDataImportacao.Visible = False
            End If

            ' Columns are re-fitted and the view is refreshed, so the new captions and formats
            ' take effect immediately.
            GridView1.BestFitColumns()
            GridView1.RefreshData()
            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Function

    Private Sub ClearDataSourceGrade()
        Try
            ' Detaching the data source empties GridView1, which also makes the print and export
            ' checks see zero rows until the next filter.
            GridControl2.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

End Class
