''' <summary>
''' Lists rows of the "Fechamentos Recebidos" table for a chosen date range and set of stores, and
''' lets the user print or export the result. On load, PageLoad sets both dates to today and fills
''' the store grid, or hides the store panel when there is no multi-store license. It then calls
''' ClickGradeLoja, which leaves every store unmarked. btFiltrar turns the checked stores and the
''' two dates into a query that fills GridControl2, and the print and export handlers work from what
''' GridView1 currently holds, refusing when it is empty. ArmazenaMarcado and ExpandirLojas are
''' toggle flags, so each click flips the state the previous click left.
''' </summary>
Public Class FRM_Relatorio_Fechamento_Recebido

    ''' <summary>
    ''' Value that the next ClickGradeLoja call writes into every Marcar cell; it flips after each
    ''' call, so starting at False means the first call (from PageLoad) clears all marks.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' True while the store grid groups are expanded; it starts True, so the first right-click
    ''' collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store condition without the "G." prefix, as used in the query; both selection strings are
    ''' rebuilt on every filter run.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    Dim SelecaoLojasC As String = ""

    ''' <summary>
    ''' The skin assembly is registered before PageLoad runs; if setup fails the form closes at
    ''' once.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Return
            End If
            ' Lets pending paint messages run so the form draws fully before the user interacts.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes; on any exception the error is shown and
    ''' logged, False is returned, and the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Labels used by the shared error routines (MontaMsgErro/MontaInsertErro) to identify
            ' which form raised an error.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            Call LimpaCampos()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The date boxes stay disabled while the store grid is being loaded and are re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the panel is hidden and CarregaRelatorio filters on
            ' ConfigLoja instead of grid marks.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' With ArmazenaMarcado still False, this unmarks every store and sets the button to
            ' "Marca Todas", so the user must choose stores before filtering.
            ClickGradeLoja()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            Retorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Converting the short date string back with CDate drops the time of day, so both bounds start
    ''' as today at midnight.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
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
    ''' Returns False when the period is invalid, no store is selected, the grid load fails or an
    ''' exception occurs; it returns True when the query ran, even if it found no rows.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Comando As String
            Dim I As Integer
            Try
                If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                    FuncoesDados.LimpaeFoco(txtDataInicio, False)
                    Return False
                End If

                ' Cleared so that each run reflects only the stores that are checked now.
                SelecaoLojas = ""
                SelecaoLojasC = ""

                If FuncoesDados.Licenca_Multilojas = False Then
                    SelecaoLojasC = "(G.Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                Else
                    For I = 0 To GridView5.DataRowCount - 1
                        ' Compares the cell's display text, not its value. For example, with
                        ' stores 1 and 3 checked the loop builds "(G.Loja = 1 OR G.Loja = 3".
                        If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            End If
                        End If
                    Next
                End If

                ' The closing parenthesis is added only when at least one store was taken;
                ' otherwise the user is told to pick a store and focus moves to the store grid.
                If SelecaoLojasC <> "" Then
                    SelecaoLojasC = SelecaoLojasC & ")"
                Else
                    FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(GridControlLojas, False)
                    Return False
                End If

                ' Removes every "G." because the query reads the table without that alias:
                ' "(G.Loja = 1 OR G.Loja = 3)" becomes "(Loja = 1 OR Loja = 3)".
                SelecaoLojas = Replace(SelecaoLojasC, "G.", "")

                ' The label and cursor change need DoEvents to paint before the query blocks the
                ' UI thread.
                lblAguarde.Visible = True

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                System.Windows.Forms.Application.DoEvents()

                ' The formatted dates go straight into the SQL text and are kept in shared
                ' FuncoesDados fields; PrintRelatorio later overwrites these fields with the raw
                ' box text.
                FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
                FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

                ' GROUP BY over every selected column collapses identical rows into one, and ORDER
                ' BY uses the same columns in the same order.
                Comando = "SELECT "
                Comando &= vbTab & "[Loja], "
                Comando &= vbTab & "[Nº Caixa], "
                Comando &= vbTab & "[Data Caixa], "
                Comando &= vbTab & "[Nº Fechamento], "
                Comando &= vbTab & "[Período] "
                Comando &= "FROM "
                Comando &= vbTab & "[Fechamentos Recebidos] "
                Comando &= "WHERE "

                ' Both date bounds are inclusive, and the store condition is already wrapped in
                ' parentheses so its ORs do not mix with the ANDs.
                Comando &= vbTab & "[Data Caixa] >= " & FuncoesDados.arzDataUmRelatorio & " AND [Data Caixa] <= " & FuncoesDados.arzDataDoisRelatorio & " AND " & SelecaoLojas & " "

                Comando &= "GROUP BY "
                Comando &= vbTab & "[Loja], "
                Comando &= vbTab & "[Nº Caixa], "
                Comando &= vbTab & "[Data Caixa], "
                Comando &= vbTab & "[Nº Fechamento], "
                Comando &= vbTab & "[Período] "
                Comando &= "ORDER BY "
                Comando &= vbTab & "[Loja], "
                Comando &= vbTab & "[Nº Caixa], "
                Comando &= vbTab & "[Data Caixa], "
                Comando &= vbTab & "[Nº Fechamento], "
                Comando &= vbTab & "[Período] "

                ' The final query text is written to a fixed file before it runs.
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

                ' Binds the query result to GridControl2; on failure the Finally block still hides
                ' the label and restores the cursor.
                If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                    FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                    Return False
                End If

                Me.Cursor = System.Windows.Forms.Cursors.Default

                lblAguarde.Visible = False

                ' An empty result only shows an informational message and returns focus to the
                ' start date; the method still returns True.
                If GridView1.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDataInicio, False)
                End If

                Retorno = True

            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            ' Runs on every exit, including the early returns, so the wait label and cursor never
            ' stay on.
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return Retorno
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the Fim button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
                Return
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
    ''' Re-expands every group after the user regroups, so no rows stay hidden inside collapsed
    ''' groups.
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

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            Call PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders GridControl2 through a PrintableComponentLink into a modal preview and returns False
    ''' when there are no rows or an error occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim Retorno As Boolean = False
        Try
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Return False
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Create a link for printing a grid.
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            ' Specify a grid as the component to be printed.
            link.Component = GridControl2

            ' Title, dates and image are set before CreateDocument, together with the shared
            ' header handler Link_CreateInnerPageHeaderArea; the dates here are the boxes' display
            ' text, not the SQL-formatted values.
            FuncoesDados.TituloRelatorio = "Fechamentos Recebidos"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateInnerPageHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            ' Rodape
            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' The [Page #] and [Pages #] placeholders are filled in by the printing system on each
            ' page.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            FuncoesDados.Figura = PictureBox1.Image

            link.PageHeaderFooter = phf

            link.Margins.Bottom = 70
            ' The top margin is larger than the bottom one, which leaves room above the grid for
            ' the inner page header.
            link.Margins.Top = 110

            link.CreateDocument()

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview closes.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            Retorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Runs once when the form is first shown, putting the cursor in the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call ClickGradeLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current flag to every row, then flips it and the button caption. For example,
    ''' flag True marks all rows, sets "Desmarca Todas" and stores False for the next click.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Try
            Dim I As Integer
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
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

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles; other clicks pass through to normal grid behaviour.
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
    ''' Excel export receives the grid control, while the HTML and TXT exports below receive
    ''' GridView1; all three offer a fixed default folder and file name and refuse when the view has
    ''' no rows.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
