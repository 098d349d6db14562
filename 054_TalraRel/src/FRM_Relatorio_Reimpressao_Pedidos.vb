' Produces a report of reprinted orders. The user picks a date range and, when the multi-store
' license is active, marks stores in a checkbox grid. Filtrar turns the marked stores into a
' filter string and runs a stored procedure that fills the results grid. The results can then be
' previewed for printing or exported to text, Excel or HTML. Load runs PageLoad, which resets the
' dates, loads the store list and then calls MarcaDesmarca, so stores start unmarked. Printing and
' every export stop with a message when the results grid has no rows.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Public Class FRM_Relatorio_Reimpressao_Pedidos
    Private MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are expanded; each right-click on that grid flips it.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Store filter built by Filtrar with the C. alias, e.g. stores 1 and 3 marked give "(C.Loja =1
    ''' or C.Loja =3)"; SelecaoLojas holds the same text without the alias, "(Loja =1 or Loja =3)",
    ''' which is what reaches the procedure.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""
    Public NomeRelatorio As String

    ''' <summary>
    ''' Stays True until the first Paint, so focus is moved to the start date only once and not on
    ''' every repaint.
    ''' </summary>
    Private AberturaTela As Boolean = True

    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' When loading fails the form closes at once, because PageLoad has already shown and
            ' logged the error.
            If PageLoad() = False Then
                Me.Close()

                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when every step finishes; any exception is shown and logged, and False
    ''' makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim vRetorno As Boolean = False
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Pedidos Reimpressos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Date fields stay disabled while the store list loads and are enabled again
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden, and Filtrar uses the
            ' configured store instead of the grid.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            MarcaDesmarca()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            vRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return vRetorno
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string is converted back into the editors, so both fields hold today
            ' with no time part.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True once the grid has been reloaded, even when it comes back empty. It returns
    ''' False when the period is invalid, no store is marked, the grid fails to load, or an
    ''' exception occurs.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim vRetorno As Boolean = False

        Try


            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            Dim vSQLAux As String
            Dim Linha As Integer
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas Then
                For Linha = 0 To GridView5.DataRowCount - 1
                    ' A store counts as selected when its Marcar cell's display text is "Checked";
                    ' the code of each such row is appended as another OR term.
                    If GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            End If
            ' Still empty here means no store row was marked, so nothing is queried.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            ' Closes the parenthesis opened with the first store term.
            SelecaoLojasC = SelecaoLojasC & ")"

            ' Replace strips every "C." occurrence, removing the alias from each term.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")


            ' Dates are reformatted with "-" separators into shared variables; PrintRelatorio
            ' later overwrites them with the fields' display text for the page header.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' The procedure receives the start date, the end date and the store filter as one
            ' quoted string, with any single quotes doubled.
            vSQLAux = "EXEC [Proc_Rel_38_PedidoReimpresso] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, vSQLAux, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            lblAguarde.Visible = False
            ' An empty result is reported to the user but still counts as a successful filter.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtDataInicio.Focus()
            End If

            vRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Finally restores the label and cursor on every exit path, including the early exits
            ' and exceptions.
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return vRetorno
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the screen by the same path as the close button.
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
            ' Dates are reset to today before the form closes.
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Groups are expanded again after each regrouping, so grouped rows stay visible
            ' without manual expansion.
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

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeValores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeValores.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print preview of the results grid. Title, dates and logo are placed in shared
    ''' variables that the Link_CreateInnerPageHeaderArea handler draws as the page header. Returns
    ''' False when there are no rows or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim vRetorno As Boolean = False
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim Link As New PrintableComponentLink(New PrintingSystem())
            Link.Component = GridControl2
            TituloRelatorio = "Pedidos Reimpressos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            ' This area is passed as the second argument of PageHeaderFooter, which is the footer,
            ' so the page count prints at the bottom of each page.
            Dim TopArea As New PageFooterArea
            TopArea.Content.Add("Página [Page #] of [Pages #]")
            TopArea.LineAlignment = BrickAlignment.Near
            Dim newHeaderFooter As New PageHeaderFooter(Nothing, TopArea)
            Figura = PictureBox1.Image
            Link.PageHeaderFooter = newHeaderFooter

            ' Margins are set to 5 on all four sides so the grid fills most of the page.
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 5
            Link.Margins.Right = 5
            Link.CreateDocument()

            ' The preview dialog is modal, so the link and its printing system are disposed only
            ' after the user closes it.
            Link.ShowPreviewDialog()
            Dim SistemaImpressao As PrintingSystem = Link.PrintingSystem
            Link.Dispose()
            SistemaImpressao.Dispose()
            vRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        Return vRetorno
    End Function

    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Only the first paint moves focus, because the flag is cleared right after.
            If AberturaTela Then
                txtDataInicio.Focus()
            End If

            AberturaTela = False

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
    ''' Writes MarcarTodos into every store row, then inverts it and relabels the button. Each call
    ''' therefore alternates between marking and unmarking all stores, starting with unmarking when
    ''' the form loads.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            Dim Linha As Integer
            For Linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Linha, "Marcar", MarcarTodos)
            Next
            If MarcarTodos Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles the grouping; other clicks fall through to the grid as
            ' usual.
            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    Private Sub btnExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarTXT.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' Exports the results view to a text file, offering the given folder and file name as
            ' defaults.
            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarExcel.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' The Excel export takes the whole grid control rather than the view, with an .xls
            ' default name.
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.xls", "Arquivos xml (*.xml)|*.xml")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarHtml.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' The HTML export follows the same empty-grid check and default folder as the other
            ' exports.
            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

End Class
