' Shows a report of cancelled order items for a date range and a set of stores, with print preview
' and export to Excel, text and HTML. Loading resets both dates to today, fills the store grid
' when the multi-store licence is on, and unmarks every store. Filtrar reads the checked stores
' from GridView5, turns them into a store condition and runs a stored procedure whose rows fill
' GridControl1, shown through GridView2. Printing and all three exports read that result grid and
' refuse to run while it is empty, so a filter has to run first.
Imports ClassesMisterChefNet

Public Class FRM_RelatorioProdutosCancelados
    ''' <summary>
    ''' Value that MarcaDesmarca writes into every store's Marcar cell; it flips after each pass, so
    ''' it holds the opposite of the last mass action.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded; it starts True, so the first right-click
    ''' collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store condition built by Filtrar: SelecaoLojasC uses the C. prefix, and SelecaoLojas is the
    ''' same text with P., which is what reaches the query.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Makes sure the initial focus is set only on the first Paint.
    ''' </summary>
    Dim FocoInicialDefinido As Boolean = False

#Region " Rotinas da Pagina "

    ''' <summary>
    ''' Registers the custom skin assembly, then closes the form if PageLoad reports failure; any
    ''' other exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes; an exception is shown and logged and
    ''' leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' Sets the screen and program identifiers held by ClasseFuncoesGerais before any step
            ' that can fail.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Produtos Cancelados"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'Carrega estado padrão do formulario.
            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are re-enabled
            ' afterwards.
            Me.txtDataFim.Enabled = False
            Me.txtDataInicio.Enabled = False

            ' Carrega Lojas
            If Licenca_Multilojas Then
                ' Carrega as lojas
                FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                ' Single-store installs hide the store picker; Filtrar then uses the configured
                ' store instead of the grid.
                OutlookPanelLojas.Visible = False
            End If

            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True

            MarcaDesmarca()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Resets both dates to today; ToShortDateString drops the time, so the string converts back to
    ''' a DateTime at midnight.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the period is invalid, no store is checked or the grid fails to load, and
    ''' True otherwise, including when the query returns no rows. The Finally block restores the
    ''' cursor and hides the wait label on every exit path, the early Exit Function ones included.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False
        Dim sSql As String
        Dim I As Integer

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Verifica se data valida
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                txtDataInicio.Focus()
            Else

                ' Montagem da String de Lojas
                SelecaoLojasC = ""
                SelecaoLojas = ""
                If Licenca_Multilojas Then
                    For I = 0 To GridView5.DataRowCount - 1
                        ' The check column is compared by its display text, so only cells showing
                        ' Checked count as selected.
                        If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                ' Example: with stores 1 and 3 checked, the loop ends with (C.Loja
                                ' =1 or C.Loja =3, and the closing parenthesis is added after the
                                ' loop.
                                SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            End If
                        End If
                    Next
                Else
                    ' Without the multi-store licence the configured store is the only one, so the
                    ' condition is never empty on this branch.
                    SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
                End If

                ' Can only be empty in multi-store mode, when no row is checked.
                If SelecaoLojasC = "" Then
                    MontaMsgBox("Escolha uma loja !", 2, Configuracoes.Config.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If

                SelecaoLojasC = SelecaoLojasC & ")"
                ' Replace swaps every C. for P., so the example becomes (P.Loja =1 or P.Loja =3),
                ' which is passed to the procedure as a quoted text argument.
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "P.")

                ' ADO = Desativado em 01102013
                Me.Cursor = Cursors.WaitCursor
                Me.lblAguarde.Visible = True
                Application.DoEvents()

                ' Stores both formatted dates in the shared report variables;
                ' PrintRelatorioCancelamento later overwrites them with the on-screen text.
                arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
                arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

                sSql = sSql & "SELECT "
                sSql = sSql & vbTab & "P.Mesa, "
                sSql = sSql & vbTab & "P.Garçom, "
                sSql = sSql & vbTab & "P.[Código Produto], "
                sSql = sSql & vbTab & "P.[Nome Produto],"
                sSql = sSql & vbTab & "P.Quantidade, "
                sSql = sSql & vbTab & "P.Situação, "
                sSql = sSql & vbTab & "P.Operador, "
                sSql = sSql & vbTab & "P.Motivo,"
                sSql = sSql & vbTab & "P.[Data/Hora Exclusão], "
                sSql = sSql & vbTab & "P.[Data Caixa], "
                sSql = sSql & vbTab & "P.[Numero Sequencia], "
                sSql = sSql & vbTab & "P.Período, "
                sSql = sSql & vbTab & "P.[Nº Cupom], "
                sSql = sSql & vbTab & "F.[Nome Funcionário] 'Atendente', "
                sSql = sSql & vbTab & "P.[Preço], "
                sSql = sSql & vbTab & "P.Quantidade * P.[Preço] 'Total' "
                sSql = sSql & "FROM "
                sSql = sSql & vbTab & "[Pedidos Cancelados] P LEFT OUTER JOIN "
                sSql = sSql & vbTab & vbTab & "Funcionários F ON P.Garçom = F.[Código Funcionário] AND P.Loja = F.Loja "
                sSql = sSql & "WHERE "
                sSql = sSql & vbTab & "P.[Data Caixa] >= " & arzDataUmRelatorio & " AND P.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
                sSql = sSql & "ORDER BY "
                sSql = sSql & vbTab & "P.[Data Caixa], "
                sSql = sSql & vbTab & "P.[Data/Hora Exclusão]"

                ' Gera a SP
                sSql = "EXEC [Proc_Rel_9_ProdutosCancelados] " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & "," & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & ",'" & SelecaoLojas & "'"

                ' Grava SQL em arquivo texto local.
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sSql)

                ' Carrega Grid
                If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, sSql, Configuracoes.Config.TemWEB) Then
                    ' A load failure shows a message and returns False; Finally still resets the
                    ' cursor and the label.
                    MontaMsgBox("Erro ao carregar a grade !", 2, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                ' ADO = Ativado em 01102013
                Me.Cursor = Cursors.Default
                Me.lblAguarde.Visible = False
                Application.DoEvents()

                ' An empty result still counts as a successful filter, so only a notice is shown
                ' and focus returns to the start date.
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)
                    txtDataInicio.Focus()
                End If

                Filtrar = True

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FechaTela()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the screen through FechaTela; other keys pass through untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' ESC - Fecha tela do menu sem executar nada
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the dates to today before closing; both the Fim button and Escape go through here.
    ''' </summary>
    Private Sub FechaTela()

        Try

            ' Rotinas de limpeza, geralmente instruções em sql de update antes de fechar a tela
            LimpaCampos()

            ' Fecha a tela
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Eventos "

    ''' <summary>
    ''' Whenever the user regroups the result grid, every group is reopened so no rows stay hidden
    ''' inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The Boolean result of Filtrar is discarded; its messages already tell the user what
    ''' happened.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Filtrar()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same regroup behaviour for the store grid; the right-click toggle lives in
    ''' GridView5_MouseDown.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping

        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick

        Try
            PrintRelatorioCancelamento()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the grid is empty or an exception occurs. Builds a landscape print link
    ''' over GridControl1 with 5-unit margins, a page-number footer and a header drawn by
    ''' Link_CreateInnerPageHeaderArea, shows the preview, then disposes the printing system and the
    ''' link.
    ''' </summary>
    Private Function PrintRelatorioCancelamento() As Boolean

        PrintRelatorioCancelamento = False

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Cria o link que irá imprimir o grid
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim pageHF As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea

            link.Component = GridControl1
            ' Title, dates and logo go into shared variables before CreateDocument raises the
            ' header event; the dates here are the editor text, not the formatted values from
            ' Filtrar.
            TituloRelatorio = "Cancelamentos de Produtos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            'Rotina Para imprimir o cabecalho com o titulo do relatório e a data de impressão
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            ''Vamos colocar o rodapé com o numero de paginas
            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are printing-system placeholders, filled with the current
            ' page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Nothing is passed for the header area because the page header comes from the
            ' marginal header handler.
            pageHF = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            'Carrega logomarca
            Figura = PictureBox1.Image

            link.PageHeaderFooter = pageHF
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.Landscape = True
            link.CreateDocument()
            ' ShowPreviewDialog is modal, so the disposal below runs only after the preview is
            ' closed.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            PrintRelatorioCancelamento = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' A focus request made in Load would not stick because the form is not yet visible, so focus
    ''' is set on the first paint and the flag keeps later repaints from taking it back.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            If Not FocoInicialDefinido Then
                FocoInicialDefinido = True
                txtDataInicio.Focus()
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click

        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub MarcaDesmarca()

        Dim I As Integer

        Try

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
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

    ''' <summary>
    ''' The Excel export takes the GridControl while the text and HTML exports take GridView2; each
    ''' passes a default folder, a fixed file name and a file-dialog filter.
    ''' </summary>
    Private Sub btnExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarExcel.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioCancelamentoProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarTXT.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioCancelamentoProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarHtml.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioCancelamentoProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A right-click anywhere on the store grid toggles all groups between collapsed and expanded,
    ''' driven by ExpandirLojas.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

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

#End Region

End Class
