' Windows form that lists franchise points per store over a date range. On load it resets both
' dates to today, fills the store grid when the multi-store licence is active (otherwise it hides
' that panel) and sets the check marks through MarcaDesmarca. Filtrar turns the checked store
' codes into an OR filter, runs a stored procedure with the formatted dates and that filter, and
' loads the rows into GridControl2. Printing and the Excel, HTML and text exports stop with a
' message when GridView1 has no rows. Date fields and the report title are handed to FuncoesDados
' through shared fields rather than parameters.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports TorneVan
Imports System.Windows.Forms


Public Class FRM_Listagem_Pontos_Franquias
    ''' <summary>
    ''' Value that the next MarcaDesmarca call writes into every row's Marcar cell; it is flipped
    ''' after each call, so calls alternate between checking and unchecking.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently expanded; the right-click toggle in
    ''' GridView5_MouseDown reads and flips it.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Store filter built by Filtrar using the "C." alias; SelecaoLojas holds the same text with
    ''' the alias removed. Both are cleared at the start of each Filtrar run.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Public NomeRelatorio As String
    Dim AberturaTela As Boolean = True


    ''' <summary>
    ''' Registers the skin assembly before any setup; if PageLoad returns False the form closes at
    ''' once. Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        ' The result stays False unless every step completes; on an exception the message is shown
        ' and logged, and the Load handler then closes the form.
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Listagem de Pontos de Franquias"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the store list loads and are re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store licence the store panel is hidden, and Filtrar falls back to
            ' the configured store instead of reading the grid.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string is converted back to a date, which drops the time part and
            ' leaves both ends of the range at today.
            Me.txtDataInicio.DateTime = Now.ToShortDateString
            Me.txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the procedure has run and the grid has loaded, even when no rows come
    ''' back. The outer Finally hides the wait label and restores the cursor on every exit,
    ''' including the early Exit Function paths.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try


            Dim Sql As String
            Dim Estacao As Integer
            Try
                ' An invalid period aborts before the wait cursor or any query; focus goes back to
                ' the start date.
                If FuncoesDados.ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                    txtDataInicio.Focus()
                    Exit Function
                End If

                Me.Cursor = Cursors.WaitCursor
                Me.lblAguarde.Visible = True
                ' DoEvents lets the wait label and cursor repaint before the query blocks the UI
                ' thread.
                System.Windows.Forms.Application.DoEvents()

                SelecaoLojasC = ""
                SelecaoLojas = ""

                If FuncoesDados.Licenca_Multilojas = True Then
                    ' A row counts as chosen when the display text of its Marcar cell is
                    ' "Checked". Example: rows with codes 5 and 9 checked give "(C.[Código Loja] =
                    ' 5 or C.[Código Loja] = 9", and the closing parenthesis is added later.
                    For Estacao = 0 To Me.GridView5.DataRowCount - 1
                        If Me.GridView5.GetRowCellDisplayText(Estacao, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                SelecaoLojasC = "(C.[Código Loja] = " & Me.GridView5.GetRowCellDisplayText(Estacao, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " or C.[Código Loja] = " & Me.GridView5.GetRowCellDisplayText(Estacao, "Código Loja")
                            End If
                        End If
                    Next
                Else
                    ' In single-store mode the filter always contains only the store from the
                    ' configuration.
                    SelecaoLojasC = "(C.[Código Loja] = " & ClasseFuncoesGerais.ConfigLoja
                End If


                ' The filter can only be empty on the multi-store path, when no row is checked.
                If SelecaoLojasC = "" Then
                    FuncoesDados.MontaMsgBox("Escolha alguma loja!", 2, Config.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If

                SelecaoLojasC = SelecaoLojasC & ")"
                ' Replace removes every "C." occurrence, so the example becomes "([Código Loja] =
                ' 5 or [Código Loja] = 9)".
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

                ' Dates are formatted with a "-" separator into shared FuncoesDados fields and
                ' then placed in the EXEC text as they are.
                FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.Text, "-", False)
                FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.Text, "-", False)

                ' The store filter goes to the procedure as a quoted string literal, with any
                ' single quotes doubled so the literal stays intact.
                Sql = "EXEC [Proc_Rel_34_PontoFranquia] " & FuncoesDados.arzDataUmRelatorio & "," & FuncoesDados.arzDataDoisRelatorio & ",'" & Replace(SelecaoLojasC, "'", "''") & "'"

                If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl2, Sql, Config.TemWEB) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar grade!", 2, Config.paf_nome)
                    Exit Function
                End If

                Me.Cursor = Cursors.Default
                Me.lblAguarde.Visible = False
                ' Zero rows is reported to the user but still counts as a successful filter.
                If Me.GridView1.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum registro foi encontrado!", 2, Config.paf_nome)
                    Me.txtDataInicio.Focus()
                End If
                Filtrar = True
            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Function


    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form through the same path as the exit button.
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
    ''' <summary>
    ''' The dates are reset to today before the form closes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After any grouping change, all groups are expanded so the result rows stay visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each click alternates between checking and unchecking every store, following MarcarTodos.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes MarcarTodos into every store row, then flips the flag and sets the button text to
    ''' name the action the next click will perform.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try

            Dim Contador As Integer
            For Contador = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Contador, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only the right button acts here, toggling between collapsing and expanding all store groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ' With Impresso set to False the report always opens in the preview dialog.
            PrintGridControl(False, "Listagem de Pontos Por Loja")
        Catch ex As Exception

        End Try
    End Sub

    Private Function PrintGridControl(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        PrintGridControl = False
        Try
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem informações!", 2, Config.paf_nome)
                Exit Function
            End If
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' A new PrintingSystem is created on each call and disposed, together with the link,
            ' after the dialog closes.
            Dim printableLink As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Me.GridControl2.DataSource = Me.GridControl2.DataSource
            printableLink.Component = Me.GridControl2

            ' Title, dates and image are passed through shared fields to
            ' Link_CreateInnerPageHeaderArea, which draws the header. The dates here are the raw
            ' editor text and overwrite the formatted values that Filtrar stored.
            FuncoesDados.TituloRelatorio = Titulo
            FuncoesDados.arzDataUmRelatorio = Me.txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = Me.txtDataFim.Text

            AddHandler printableLink.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim footerarea As New PageFooterArea()
            ' The footer shows page numbers. The header slot is Nothing because the marginal
            ' header comes from the handler.
            footerarea.Content.Add("Página [Page #] of [Pages #]")
            footerarea.LineAlignment = BrickAlignment.Near

            Dim head As PageHeaderFooter = New PageHeaderFooter(Nothing, footerarea)

            FuncoesDados.Figura = Me.PictureBox1.Image

            printableLink.PageHeaderFooter = head
            printableLink.Margins.Bottom = 5
            printableLink.Margins.Top = 5
            printableLink.Margins.Left = 5
            printableLink.Margins.Right = 5
            printableLink.Landscape = True
            printableLink.PrintingSystem.ShowMarginsWarning = False
            printableLink.CreateDocument()
            ' With Impresso True, an empty chosen-printer setting falls back to preview; otherwise
            ' the print dialog opens.
            If Impresso = True Then
                If FuncoesDados.ImpressoraEscolhida = "" Then
                    printableLink.ShowPreviewDialog()
                Else
                    printableLink.PrintDlg()
                End If
            Else
                printableLink.ShowPreviewDialog()
            End If
            printableLink.PrintingSystem.Dispose()
            printableLink.Dispose()
            PrintGridControl = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Function
    Private Sub btnExportarExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarExcel.ItemClick
        Try
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            ' The Excel export passes a default folder, file name and file-type filter to the
            ' shared export routine.
            FuncoesDados.ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.xls", "Arquivos xml (*.xml)|*.xml")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportarHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarHtml.ItemClick
        Try
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnExportarTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarTXT.ItemClick
        Try
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The handler removes itself on the first paint, so the start date receives focus only once,
    ''' after the form is first drawn.
    ''' </summary>
    Private Sub FRM_Listagem_Pontos_Franquias_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_Listagem_Pontos_Franquias_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
