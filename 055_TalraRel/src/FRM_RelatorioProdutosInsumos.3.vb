' Builds a cost report for products flagged as compositions over a date range, aggregated by
' product and optionally by store, supplier, group and subgroup. On load the form is set up
' according to the multi-store license, and the option checkboxes get their defaults. Filtrar then
' builds a SQL aggregate from the dates, the stores ticked in GridView5 and those same checkboxes,
' and loads the result into GridControl1. ConfiguraColunas mirrors the checkboxes as grouping
' levels in GridView2. Printing and the exports only work from rows already loaded, and shared
' fields such as CarregandoTela, MarcarTodos and the arzData pair carry state between these steps.
Imports DevExpress.XtraPrinting

Partial Public Class FRM_RelatorioProdutosInsumos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' PageLoad reports its own errors and returns False on any failure, so this handler only has
    ''' to close the form in that case.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosInsumos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes; an exception is shown and recorded, and
    ''' the False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' These error labels are assigned ahead of the Try body, so they are already set if the
        ' Catch reports a failure.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Cursor = Cursors.WaitCursor


            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store license, Loja becomes the first grouping level and the store
            ' grid is filled for selection; without it the store panel is hidden and Filtrar uses
            ' the configured store instead.
            If Licenca_Multilojas = True Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                chkLoja.Visible = False
                chkLoja.Checked = False

                OutlookPanelLojas.Visible = False
            End If

            ' Default grouping is by group and subgroup but not supplier, with the courtesy
            ' exclusion off.
            ChkFornecedor.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            ChkCortesias.Checked = False


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The courtesy checkbox is only offered when the exclusive-courtesy setting is on.
            If UsarCLS.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If


            ' MarcaDesmarca writes the current MarcarTodos value into every store row and then
            ' flips it, so this call sets the initial check state and leaves the button offering
            ' the opposite action.
            MarcaDesmarca()

            ' ConfiguraColunas does nothing while CarregandoTela is True, so the flag is cleared
            ' first to let this call apply the grouping for the checkbox defaults set above.
            CarregandoTela = False
            ConfiguraColunas()

            Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Cleared again here so that a failure partway through does not leave ConfiguraColunas
            ' permanently disabled.
            CarregandoTela = False
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' Both dates default to today; the short date string converts back to a DateTime with
            ' no time of day.
            txtDataInicio.DateTime = (Now.ToShortDateString())
            txtDataFim.DateTime = (Now.ToShortDateString())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the query has loaded, even if it found no rows; it returns False for an
    ''' invalid period, no store chosen, a load failure or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False

        UsarCLS.RotinaErro = "Filtrar"
        Try
            Cursor = Cursors.WaitCursor


            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' The store filter is an OR chain over C.Loja. For example, if stores 1 and 3 are
            ' ticked, the result is "(C.Loja =1 or C.Loja =3)" once the closing parenthesis is
            ' added.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            Dim i As Integer

            If Licenca_Multilojas = True Then

                For i = 0 To GridView5.DataRowCount - 1

                    ' Only rows whose Marcar cell displays "Checked" add a store to the filter.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC += " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If

                Next

            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja

            End If

            ' This can only be empty in the licensed branch with no row ticked, because the other
            ' branch always sets a store.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja !", msgicon.msg_warning, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC &= ")"

            ' Stripping "C." turns the example into "(Loja =1 or Loja =3)", which is the form used
            ' in the query.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Formatted by Formata_Data_Dados_ST and inlined as-is into the WHERE clause;
            ' PrintRelatorio later overwrites these fields with the raw box text.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Valor sums quantity times the unit purchase price, taken as Preço Compra over
            ' Dividido por. For example, quantity 4, price 12 and divisor 6 give 4 * 2 = 8. Each
            ' optional column is appended to both the select list and the GROUP BY so the
            ' aggregate stays valid.
            Dim Campos As String = "[Código Produto], [Nome Produto], [Unidade], SUM(Quantidade) 'Quantidade', SUM(Quantidade * ([Preço Compra] / [Dividido por])) 'Valor'"
            Dim Group As String = "[Código Produto], [Nome Produto], [Unidade]"

            ' These optional dimensions come from the same checkboxes that ConfiguraColunas uses,
            ' so the returned columns match the grid's grouping levels.
            If chkLoja.Checked = True Then
                Campos += ", Loja"
                Group += ", Loja"
            End If

            If ChkFornecedor.Checked = True Then
                Campos += ", Fornecedor"
                Group += ", Fornecedor"
            End If
            If chkGrupo.Checked = True Then
                Campos += ", Grupo"
                Group += ", Grupo"
            End If
            If chkSubgrupo.Checked = True Then
                Campos += ", Subgrupo"
                Group += ", Subgrupo"
            End If

            Dim Comando As String = "SELECT " & Campos
            Comando += " FROM Produto "
            Comando += "WHERE Composição = 1 AND "

            ' When ticked, only rows with Cortesia = 0 are kept.
            If ChkCortesias.Checked = True Then
                Comando += "Cortesia = 0 AND "
            End If

            ' The final shape is SELECT ... FROM Produto WHERE Composição = 1 AND [Cortesia = 0
            ' AND] date range AND store filter, followed by GROUP BY.
            Comando = Comando & "[Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas
            Comando += " GROUP BY " & Group

            ' The finished command text is written to a text file before it is run.
            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", Comando)

            ' On a load failure the message is shown and False is returned; the Finally block
            ' still resets the cursor and the waiting image.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatório !", msgicon.msg_close, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result only produces a warning, and the method still counts as successful.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado !", msgicon.msg_warning, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Filtrar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try


            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pressing Escape closes the form through FechaTela.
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
    ''' Resets the dates to today before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps every group expanded whenever grouping changes, including the regrouping done by
    ''' ConfiguraColunas.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try

            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try

            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a print preview of GridControl1 with a header from Link_CreatePageHeaderArea and a
    ''' page-number footer, and returns False when there are no rows or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False



        UsarCLS.RotinaErro = "PrintRelatorio"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", msgicon.msg_warning, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor


            Dim printSystem1 As DevExpress.XtraPrinting.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem
            Dim printableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(printSystem1)
            printableComponentLink1.Component = GridControl1

            ' The title, dates and logo are shared fields set before CreateDocument, which builds
            ' the pages and their header area. The dates here are the display text, replacing the
            ' query-formatted values until the next Filtrar.
            TituloRelatorio = "Gastos com Insumos Vendidos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim Footer As New PageFooterArea()
            ' [Page #] is the current page number and [Pages #] is the page count.
            Footer.Content.Add("Página [Page #] of [Pages #]")
            Footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header slot is Nothing, so this object supplies only the footer.
            Dim phF As New PageHeaderFooter(Nothing, Footer)

            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = phF

            printableComponentLink1.Margins.Bottom = 70
            printableComponentLink1.Margins.Top = 110

            printableComponentLink1.CreateDocument()

            ' The preview dialog is modal, so the link and printing system are disposed only after
            ' it closes.
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.Dispose()
            printSystem1.Dispose()

            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Unhooks itself on the first paint, so focus moves to the start date only once, after the
    ''' form is shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosInsumos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosInsumos_Paint
            txtDataInicio.Focus()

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
        Try

            Dim i As Integer

            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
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
    ''' One handler serves all five option checkboxes, and each change regroups the result grid.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged,
ChkCortesias.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkLoja.CheckedChanged
        Try
            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the loaded rows and rebuilds grouping in the order Loja, Fornecedor, Grupo, Subgrupo,
    ''' each taking the next free level. For example, if only Grupo and Subgrupo are ticked they get
    ''' levels 0 and 1. After any option change the user has to filter again to see data.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try

            If CarregandoTela = False Then

                PbAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                Dim GroupNivel As Integer = 0

                ' Each ticked column is shown, grouped at the next level, then hidden again;
                ' unticked columns stay ungrouped because ClearGrouping ran above.
                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = GroupNivel
                    ColLoja.Group()
                    ColLoja.Visible = False
                    GroupNivel += 1
                Else
                    ColLoja.Visible = False
                End If


                If ChkFornecedor.Checked = True Then
                    ColFornecedor.Visible = True
                    ColFornecedor.GroupIndex = GroupNivel
                    ColFornecedor.Group()
                    ColFornecedor.Visible = False
                    GroupNivel += 1
                Else
                    ColFornecedor.Visible = False
                End If

                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = GroupNivel
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    GroupNivel += 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = GroupNivel
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    GroupNivel += 1
                Else
                    ColSubgrupo.Visible = False
                End If

                GridView2.OptionsView.ShowGroupedColumns = False

                GridView2.RefreshData()

                Application.DoEvents()
            End If


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports require loaded rows; the Excel export takes the grid control, while the TXT and HTML
    ''' exports take the view.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", msgicon.msg_warning, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioGastosInsumos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", msgicon.msg_warning, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioGastosInsumos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", msgicon.msg_warning, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioGastosInsumos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' A right-click toggles between collapsing and expanding every store group, with ExpandirLojas
    ''' recording the last action taken.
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


End Class
